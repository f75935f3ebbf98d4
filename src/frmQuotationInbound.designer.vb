Partial Class frmQuotationInbound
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuotationInbound))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.cbotat = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbobranch = New System.Windows.Forms.ComboBox
        Me.chkair = New System.Windows.Forms.RadioButton
        Me.chklcl = New System.Windows.Forms.RadioButton
        Me.chkfcl = New System.Windows.Forms.RadioButton
        Me.txtvaliddate = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbocus = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboSalename = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtterms = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtquotationNo = New System.Windows.Forms.TextBox
        Me.txtFrequency = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTransittime = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtroutingcode = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboTransitPort = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboShippingLines = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboPortOfUnLoading = New System.Windows.Forms.ComboBox
        Me.cboPortOfLoading = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblPortCode = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button5 = New System.Windows.Forms.Button
        Me.txtfindCus = New System.Windows.Forms.TextBox
        Me.txtunitdebit = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbovitri = New System.Windows.Forms.ComboBox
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
        Me.Label233 = New System.Windows.Forms.Label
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
        Me.ngay_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button6 = New System.Windows.Forms.Button
        Me.txtfindCus1 = New System.Windows.Forms.TextBox
        Me.txtunitcredit = New System.Windows.Forms.ComboBox
        Me.Button26 = New System.Windows.Forms.Button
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
        Me.Label252 = New System.Windows.Forms.Label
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
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtsumSelect = New System.Windows.Forms.TextBox
        Me.dgdCreditGrid1 = New System.Windows.Forms.DataGridView
        Me.inboundfreightid_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inboundid_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemid_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Item_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currency_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containertype_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricetruocthue_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricenotaxvnd_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxprice_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricethue_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycheck_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Os_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgddebitGrid1 = New System.Windows.Forms.DataGridView
        Me.inboundfreightid_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.inboundid_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemid_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Item_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currency_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containertype_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricetruocthue_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricenotaxvnd_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxprice_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricethue_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Os_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_debit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtprofitvnd = New System.Windows.Forms.TextBox
        Me.txtprofitusd = New System.Windows.Forms.TextBox
        Me.txttongchiVND = New System.Windows.Forms.TextBox
        Me.txttongchiUSD = New System.Windows.Forms.TextBox
        Me.txttongthuVND = New System.Windows.Forms.TextBox
        Me.txttongthuUSD = New System.Windows.Forms.TextBox
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdPort = New System.Windows.Forms.DataGridView
        Me.quotationID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customer_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quotationNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Subject = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.o1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.o2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.o3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.o4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.terms = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shippingline = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.frequency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransitTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkbill = New System.Windows.Forms.RadioButton
        Me.chkFreight = New System.Windows.Forms.RadioButton
        Me.Label89 = New System.Windows.Forms.Label
        Me.cboTo = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmdExitCopy = New System.Windows.Forms.Button
        Me.cmdOKCopy = New System.Windows.Forms.Button
        Me.cbofrom = New System.Windows.Forms.ComboBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgdCreditGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgddebitGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 174)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(996, 394)
        Me.TabControl1.TabIndex = 27
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraUpdate)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(988, 368)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Customer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'fraUpdate
        '
        Me.fraUpdate.BackColor = System.Drawing.Color.Azure
        Me.fraUpdate.Controls.Add(Me.cbotat)
        Me.fraUpdate.Controls.Add(Me.Button1)
        Me.fraUpdate.Controls.Add(Me.Label13)
        Me.fraUpdate.Controls.Add(Me.cbobranch)
        Me.fraUpdate.Controls.Add(Me.chkair)
        Me.fraUpdate.Controls.Add(Me.chklcl)
        Me.fraUpdate.Controls.Add(Me.chkfcl)
        Me.fraUpdate.Controls.Add(Me.txtvaliddate)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.cbocus)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.cboSalename)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.Controls.Add(Me.txtterms)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.txtquotationNo)
        Me.fraUpdate.Controls.Add(Me.txtFrequency)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtTransittime)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.txtroutingcode)
        Me.fraUpdate.Controls.Add(Me.Label32)
        Me.fraUpdate.Controls.Add(Me.cboTransitPort)
        Me.fraUpdate.Controls.Add(Me.Label22)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.cboType)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.cboShippingLines)
        Me.fraUpdate.Controls.Add(Me.Label21)
        Me.fraUpdate.Controls.Add(Me.Label14)
        Me.fraUpdate.Controls.Add(Me.cboPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.cboPortOfLoading)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label19)
        Me.fraUpdate.Controls.Add(Me.lblPortCode)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(6, 12)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(973, 328)
        Me.fraUpdate.TabIndex = 16
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'cbotat
        '
        Me.cbotat.FormattingEnabled = True
        Me.cbotat.Items.AddRange(New Object() {"ES", "EN", "IS", "IN"})
        Me.cbotat.Location = New System.Drawing.Point(57, 72)
        Me.cbotat.Name = "cbotat"
        Me.cbotat.Size = New System.Drawing.Size(57, 21)
        Me.cbotat.TabIndex = 415
        Me.cbotat.Text = "ES"
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(53, 107)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 23)
        Me.Button1.TabIndex = 413
        Me.Button1.Text = "Get..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(4, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 412
        Me.Label13.Text = "Branch :"
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Items.AddRange(New Object() {"HCM", "HPH", "HAN"})
        Me.cbobranch.Location = New System.Drawing.Point(57, 44)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(57, 21)
        Me.cbobranch.TabIndex = 411
        Me.cbobranch.Text = "HCM"
        '
        'chkair
        '
        Me.chkair.AutoSize = True
        Me.chkair.Location = New System.Drawing.Point(100, 21)
        Me.chkair.Name = "chkair"
        Me.chkair.Size = New System.Drawing.Size(37, 17)
        Me.chkair.TabIndex = 410
        Me.chkair.Text = "Air"
        Me.chkair.UseVisualStyleBackColor = True
        '
        'chklcl
        '
        Me.chklcl.AutoSize = True
        Me.chklcl.Location = New System.Drawing.Point(56, 21)
        Me.chklcl.Name = "chklcl"
        Me.chklcl.Size = New System.Drawing.Size(44, 17)
        Me.chklcl.TabIndex = 408
        Me.chklcl.Text = "LCL"
        Me.chklcl.UseVisualStyleBackColor = True
        '
        'chkfcl
        '
        Me.chkfcl.AutoSize = True
        Me.chkfcl.Checked = True
        Me.chkfcl.Location = New System.Drawing.Point(13, 21)
        Me.chkfcl.Name = "chkfcl"
        Me.chkfcl.Size = New System.Drawing.Size(44, 17)
        Me.chkfcl.TabIndex = 407
        Me.chkfcl.TabStop = True
        Me.chkfcl.Text = "FCL"
        Me.chkfcl.UseVisualStyleBackColor = True
        '
        'txtvaliddate
        '
        Me.txtvaliddate.AcceptsReturn = True
        Me.txtvaliddate.BackColor = System.Drawing.Color.White
        Me.txtvaliddate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtvaliddate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvaliddate.ForeColor = System.Drawing.Color.Blue
        Me.txtvaliddate.Location = New System.Drawing.Point(525, 215)
        Me.txtvaliddate.MaxLength = 200
        Me.txtvaliddate.Name = "txtvaliddate"
        Me.txtvaliddate.Size = New System.Drawing.Size(113, 21)
        Me.txtvaliddate.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(522, 194)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 15)
        Me.Label9.TabIndex = 400
        Me.Label9.Text = "Valid date : (dd-MMM-yyyy)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbocus
        '
        Me.cbocus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocus.BackColor = System.Drawing.Color.White
        Me.cbocus.DropDownWidth = 500
        Me.cbocus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocus.FormattingEnabled = True
        Me.cbocus.Location = New System.Drawing.Point(244, 46)
        Me.cbocus.Name = "cbocus"
        Me.cbocus.Size = New System.Drawing.Size(274, 23)
        Me.cbocus.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(154, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 15)
        Me.Label8.TabIndex = 398
        Me.Label8.Text = "Customer :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboSalename
        '
        Me.cboSalename.BackColor = System.Drawing.Color.White
        Me.cboSalename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalename.FormattingEnabled = True
        Me.cboSalename.Location = New System.Drawing.Point(524, 35)
        Me.cboSalename.Name = "cboSalename"
        Me.cboSalename.Size = New System.Drawing.Size(114, 23)
        Me.cboSalename.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(521, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 15)
        Me.Label7.TabIndex = 396
        Me.Label7.Text = "Sale name :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtterms
        '
        Me.txtterms.AcceptsReturn = True
        Me.txtterms.BackColor = System.Drawing.Color.White
        Me.txtterms.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtterms.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtterms.ForeColor = System.Drawing.Color.Blue
        Me.txtterms.Location = New System.Drawing.Point(78, 191)
        Me.txtterms.MaxLength = 200
        Me.txtterms.Multiline = True
        Me.txtterms.Name = "txtterms"
        Me.txtterms.Size = New System.Drawing.Size(440, 42)
        Me.txtterms.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(4, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 15)
        Me.Label6.TabIndex = 392
        Me.Label6.Text = "Terms :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtquotationNo
        '
        Me.txtquotationNo.AcceptsReturn = True
        Me.txtquotationNo.BackColor = System.Drawing.Color.White
        Me.txtquotationNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtquotationNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtquotationNo.ForeColor = System.Drawing.Color.Blue
        Me.txtquotationNo.Location = New System.Drawing.Point(271, 19)
        Me.txtquotationNo.MaxLength = 200
        Me.txtquotationNo.Name = "txtquotationNo"
        Me.txtquotationNo.Size = New System.Drawing.Size(247, 21)
        Me.txtquotationNo.TabIndex = 383
        '
        'txtFrequency
        '
        Me.txtFrequency.AcceptsReturn = True
        Me.txtFrequency.BackColor = System.Drawing.Color.White
        Me.txtFrequency.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrequency.ForeColor = System.Drawing.Color.Blue
        Me.txtFrequency.Location = New System.Drawing.Point(525, 261)
        Me.txtFrequency.MaxLength = 200
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Size = New System.Drawing.Size(150, 21)
        Me.txtFrequency.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(522, 244)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 380
        Me.Label3.Text = "Frequency :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTransittime
        '
        Me.txtTransittime.AcceptsReturn = True
        Me.txtTransittime.BackColor = System.Drawing.Color.White
        Me.txtTransittime.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTransittime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransittime.ForeColor = System.Drawing.Color.Blue
        Me.txtTransittime.Location = New System.Drawing.Point(525, 167)
        Me.txtTransittime.MaxLength = 200
        Me.txtTransittime.Name = "txtTransittime"
        Me.txtTransittime.Size = New System.Drawing.Size(78, 21)
        Me.txtTransittime.TabIndex = 10
        Me.txtTransittime.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(522, 146)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 15)
        Me.Label25.TabIndex = 376
        Me.Label25.Text = "Transit Time :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtremarks.BackColor = System.Drawing.Color.White
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(78, 263)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(440, 21)
        Me.txtremarks.TabIndex = 7
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(5, 264)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 15)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Remarks :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtroutingcode
        '
        Me.txtroutingcode.AcceptsReturn = True
        Me.txtroutingcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtroutingcode.BackColor = System.Drawing.Color.White
        Me.txtroutingcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtroutingcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtroutingcode.ForeColor = System.Drawing.Color.Blue
        Me.txtroutingcode.Location = New System.Drawing.Point(78, 239)
        Me.txtroutingcode.MaxLength = 200
        Me.txtroutingcode.Name = "txtroutingcode"
        Me.txtroutingcode.Size = New System.Drawing.Size(440, 21)
        Me.txtroutingcode.TabIndex = 6
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(5, 240)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 15)
        Me.Label32.TabIndex = 337
        Me.Label32.Text = "Routing :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTransitPort
        '
        Me.cboTransitPort.BackColor = System.Drawing.Color.White
        Me.cboTransitPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransitPort.FormattingEnabled = True
        Me.cboTransitPort.Location = New System.Drawing.Point(244, 162)
        Me.cboTransitPort.Name = "cboTransitPort"
        Me.cboTransitPort.Size = New System.Drawing.Size(274, 23)
        Me.cboTransitPort.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(153, 167)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 15)
        Me.Label22.TabIndex = 303
        Me.Label22.Text = "Transit Port :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(154, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 303
        Me.Label2.Text = "Transit Port :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboType
        '
        Me.cboType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"DIRECT", "IN-DIRECT"})
        Me.cboType.Location = New System.Drawing.Point(525, 110)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(113, 23)
        Me.cboType.TabIndex = 9
        Me.cboType.Text = "DIRECT"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(522, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 15)
        Me.Label16.TabIndex = 300
        Me.Label16.Text = "Type :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboShippingLines
        '
        Me.cboShippingLines.BackColor = System.Drawing.Color.White
        Me.cboShippingLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShippingLines.FormattingEnabled = True
        Me.cboShippingLines.Location = New System.Drawing.Point(244, 133)
        Me.cboShippingLines.Name = "cboShippingLines"
        Me.cboShippingLines.Size = New System.Drawing.Size(274, 23)
        Me.cboShippingLines.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(152, 137)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 15)
        Me.Label21.TabIndex = 297
        Me.Label21.Text = "Shipping Lines :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(152, 137)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 15)
        Me.Label14.TabIndex = 297
        Me.Label14.Text = "Shipping Lines :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPortOfUnLoading
        '
        Me.cboPortOfUnLoading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPortOfUnLoading.BackColor = System.Drawing.Color.White
        Me.cboPortOfUnLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortOfUnLoading.FormattingEnabled = True
        Me.cboPortOfUnLoading.Location = New System.Drawing.Point(244, 74)
        Me.cboPortOfUnLoading.Name = "cboPortOfUnLoading"
        Me.cboPortOfUnLoading.Size = New System.Drawing.Size(274, 23)
        Me.cboPortOfUnLoading.TabIndex = 1
        '
        'cboPortOfLoading
        '
        Me.cboPortOfLoading.BackColor = System.Drawing.Color.White
        Me.cboPortOfLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortOfLoading.FormattingEnabled = True
        Me.cboPortOfLoading.Location = New System.Drawing.Point(244, 103)
        Me.cboPortOfLoading.Name = "cboPortOfLoading"
        Me.cboPortOfLoading.Size = New System.Drawing.Size(274, 23)
        Me.cboPortOfLoading.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(154, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 15)
        Me.Label20.TabIndex = 290
        Me.Label20.Text = "POL :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(154, 78)
        Me.lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        Me.lblPortOfUnLoading.Size = New System.Drawing.Size(39, 15)
        Me.lblPortOfUnLoading.TabIndex = 292
        Me.lblPortOfUnLoading.Text = "POD :"
        Me.lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(152, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 15)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Quotation No./Ref  :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortCode
        '
        Me.lblPortCode.AutoSize = True
        Me.lblPortCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortCode.ForeColor = System.Drawing.Color.Blue
        Me.lblPortCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortCode.Location = New System.Drawing.Point(152, 23)
        Me.lblPortCode.Name = "lblPortCode"
        Me.lblPortCode.Size = New System.Drawing.Size(90, 15)
        Me.lblPortCode.TabIndex = 14
        Me.lblPortCode.Text = "Service Name :"
        Me.lblPortCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(106, 293)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(189, 293)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 14
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.txtfindCus)
        Me.TabPage2.Controls.Add(Me.txtunitdebit)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.cbovitri)
        Me.TabPage2.Controls.Add(Me.txtpricenotaxvnddebit)
        Me.TabPage2.Controls.Add(Me.Label246)
        Me.TabPage2.Controls.Add(Me.txtinvoicenodebit)
        Me.TabPage2.Controls.Add(Me.txtinvoicedebit)
        Me.TabPage2.Controls.Add(Me.chkpaydebit)
        Me.TabPage2.Controls.Add(Me.txtpricetaxdebit)
        Me.TabPage2.Controls.Add(Me.Label245)
        Me.TabPage2.Controls.Add(Me.cmdcancel_debit)
        Me.TabPage2.Controls.Add(Me.cmdok_debit)
        Me.TabPage2.Controls.Add(Me.cmdnguocdebit)
        Me.TabPage2.Controls.Add(Me.Label230)
        Me.TabPage2.Controls.Add(Me.txtexdebit)
        Me.TabPage2.Controls.Add(Me.Label231)
        Me.TabPage2.Controls.Add(Me.Label232)
        Me.TabPage2.Controls.Add(Me.Label233)
        Me.TabPage2.Controls.Add(Me.chkosdebit)
        Me.TabPage2.Controls.Add(Me.Label234)
        Me.TabPage2.Controls.Add(Me.Label235)
        Me.TabPage2.Controls.Add(Me.txtunitpricedebit)
        Me.TabPage2.Controls.Add(Me.Label236)
        Me.TabPage2.Controls.Add(Me.txtquantitydebit)
        Me.TabPage2.Controls.Add(Me.txtremarksdebit)
        Me.TabPage2.Controls.Add(Me.txtpricedebit)
        Me.TabPage2.Controls.Add(Me.cbocusdebit)
        Me.TabPage2.Controls.Add(Me.txttaxdebit)
        Me.TabPage2.Controls.Add(Me.cboitemdebit)
        Me.TabPage2.Controls.Add(Me.Label237)
        Me.TabPage2.Controls.Add(Me.Label238)
        Me.TabPage2.Controls.Add(Me.Label239)
        Me.TabPage2.Controls.Add(Me.Label240)
        Me.TabPage2.Controls.Add(Me.txtpricenotaxdebit)
        Me.TabPage2.Controls.Add(Me.Label241)
        Me.TabPage2.Controls.Add(Me.Label242)
        Me.TabPage2.Controls.Add(Me.txtcurrdebit)
        Me.TabPage2.Controls.Add(Me.Label243)
        Me.TabPage2.Controls.Add(Me.Label244)
        Me.TabPage2.Controls.Add(Me.dgddebitGrid)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(988, 368)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Debit (Sell)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(170, 244)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(22, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = ">"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtfindCus
        '
        Me.txtfindCus.Location = New System.Drawing.Point(65, 245)
        Me.txtfindCus.Name = "txtfindCus"
        Me.txtfindCus.Size = New System.Drawing.Size(99, 20)
        Me.txtfindCus.TabIndex = 0
        '
        'txtunitdebit
        '
        Me.txtunitdebit.DropDownWidth = 400
        Me.txtunitdebit.FormattingEnabled = True
        Me.txtunitdebit.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR", "CBM"})
        Me.txtunitdebit.Location = New System.Drawing.Point(328, 290)
        Me.txtunitdebit.Name = "txtunitdebit"
        Me.txtunitdebit.Size = New System.Drawing.Size(61, 21)
        Me.txtunitdebit.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(634, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 498
        Me.Label12.Text = "Vị trí :"
        Me.Label12.Visible = False
        '
        'cbovitri
        '
        Me.cbovitri.DropDownWidth = 400
        Me.cbovitri.FormattingEnabled = True
        Me.cbovitri.Items.AddRange(New Object() {"I.", "II.", "III.", "IV."})
        Me.cbovitri.Location = New System.Drawing.Point(637, 336)
        Me.cbovitri.Name = "cbovitri"
        Me.cbovitri.Size = New System.Drawing.Size(49, 21)
        Me.cbovitri.TabIndex = 497
        Me.cbovitri.Text = "I."
        Me.cbovitri.Visible = False
        '
        'txtpricenotaxvnddebit
        '
        Me.txtpricenotaxvnddebit.Location = New System.Drawing.Point(608, 290)
        Me.txtpricenotaxvnddebit.Name = "txtpricenotaxvnddebit"
        Me.txtpricenotaxvnddebit.Size = New System.Drawing.Size(109, 20)
        Me.txtpricenotaxvnddebit.TabIndex = 10
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(595, 269)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(105, 13)
        Me.Label246.TabIndex = 496
        Me.Label246.Text = "Price no Tax (VND) :"
        '
        'txtinvoicenodebit
        '
        Me.txtinvoicenodebit.Location = New System.Drawing.Point(229, 338)
        Me.txtinvoicenodebit.Name = "txtinvoicenodebit"
        Me.txtinvoicenodebit.Size = New System.Drawing.Size(181, 20)
        Me.txtinvoicenodebit.TabIndex = 18
        '
        'txtinvoicedebit
        '
        Me.txtinvoicedebit.Location = New System.Drawing.Point(94, 339)
        Me.txtinvoicedebit.Name = "txtinvoicedebit"
        Me.txtinvoicedebit.Size = New System.Drawing.Size(126, 20)
        Me.txtinvoicedebit.TabIndex = 17
        '
        'chkpaydebit
        '
        Me.chkpaydebit.AutoSize = True
        Me.chkpaydebit.Location = New System.Drawing.Point(65, 345)
        Me.chkpaydebit.Name = "chkpaydebit"
        Me.chkpaydebit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaydebit.TabIndex = 16
        Me.chkpaydebit.UseVisualStyleBackColor = True
        '
        'txtpricetaxdebit
        '
        Me.txtpricetaxdebit.Location = New System.Drawing.Point(765, 289)
        Me.txtpricetaxdebit.Name = "txtpricetaxdebit"
        Me.txtpricetaxdebit.Size = New System.Drawing.Size(83, 20)
        Me.txtpricetaxdebit.TabIndex = 12
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(761, 270)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(64, 13)
        Me.Label245.TabIndex = 495
        Me.Label245.Text = "Price (Tax) :"
        '
        'cmdcancel_debit
        '
        Me.cmdcancel_debit.Location = New System.Drawing.Point(765, 334)
        Me.cmdcancel_debit.Name = "cmdcancel_debit"
        Me.cmdcancel_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_debit.TabIndex = 20
        Me.cmdcancel_debit.Text = "Cancel"
        Me.cmdcancel_debit.UseVisualStyleBackColor = True
        '
        'cmdok_debit
        '
        Me.cmdok_debit.Location = New System.Drawing.Point(846, 334)
        Me.cmdok_debit.Name = "cmdok_debit"
        Me.cmdok_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_debit.TabIndex = 21
        Me.cmdok_debit.Text = "Ok"
        Me.cmdok_debit.UseVisualStyleBackColor = True
        '
        'cmdnguocdebit
        '
        Me.cmdnguocdebit.Location = New System.Drawing.Point(850, 288)
        Me.cmdnguocdebit.Name = "cmdnguocdebit"
        Me.cmdnguocdebit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguocdebit.TabIndex = 13
        Me.cmdnguocdebit.Text = "<"
        Me.cmdnguocdebit.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(563, 270)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(28, 13)
        Me.Label230.TabIndex = 494
        Me.Label230.Text = "Exc."
        '
        'txtexdebit
        '
        Me.txtexdebit.BackColor = System.Drawing.Color.Linen
        Me.txtexdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexdebit.Location = New System.Drawing.Point(562, 289)
        Me.txtexdebit.Name = "txtexdebit"
        Me.txtexdebit.Size = New System.Drawing.Size(40, 20)
        Me.txtexdebit.TabIndex = 9
        Me.txtexdebit.Text = "1"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(228, 322)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(51, 13)
        Me.Label231.TabIndex = 493
        Me.Label231.Text = "Inv. No. :"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(91, 323)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(85, 13)
        Me.Label232.TabIndex = 492
        Me.Label232.Text = "Date Received :"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(21, 323)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(43, 13)
        Me.Label233.TabIndex = 491
        Me.Label233.Text = "Over S."
        '
        'chkosdebit
        '
        Me.chkosdebit.AutoSize = True
        Me.chkosdebit.Location = New System.Drawing.Point(41, 345)
        Me.chkosdebit.Name = "chkosdebit"
        Me.chkosdebit.Size = New System.Drawing.Size(15, 14)
        Me.chkosdebit.TabIndex = 15
        Me.chkosdebit.UseVisualStyleBackColor = True
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(62, 323)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(28, 13)
        Me.Label234.TabIndex = 490
        Me.Label234.Text = "Pay."
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(421, 271)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(59, 13)
        Me.Label235.TabIndex = 485
        Me.Label235.Text = "Unit Price :"
        '
        'txtunitpricedebit
        '
        Me.txtunitpricedebit.Location = New System.Drawing.Point(424, 290)
        Me.txtunitpricedebit.Name = "txtunitpricedebit"
        Me.txtunitpricedebit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricedebit.TabIndex = 7
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(390, 271)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(26, 13)
        Me.Label236.TabIndex = 484
        Me.Label236.Text = "Qty."
        '
        'txtquantitydebit
        '
        Me.txtquantitydebit.BackColor = System.Drawing.Color.Linen
        Me.txtquantitydebit.Location = New System.Drawing.Point(392, 290)
        Me.txtquantitydebit.Name = "txtquantitydebit"
        Me.txtquantitydebit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitydebit.TabIndex = 6
        '
        'txtremarksdebit
        '
        Me.txtremarksdebit.Location = New System.Drawing.Point(416, 337)
        Me.txtremarksdebit.Name = "txtremarksdebit"
        Me.txtremarksdebit.Size = New System.Drawing.Size(327, 20)
        Me.txtremarksdebit.TabIndex = 19
        '
        'txtpricedebit
        '
        Me.txtpricedebit.BackColor = System.Drawing.Color.Linen
        Me.txtpricedebit.Location = New System.Drawing.Point(870, 288)
        Me.txtpricedebit.Name = "txtpricedebit"
        Me.txtpricedebit.Size = New System.Drawing.Size(112, 20)
        Me.txtpricedebit.TabIndex = 14
        '
        'cbocusdebit
        '
        Me.cbocusdebit.DropDownWidth = 400
        Me.cbocusdebit.FormattingEnabled = True
        Me.cbocusdebit.Location = New System.Drawing.Point(207, 244)
        Me.cbocusdebit.Name = "cbocusdebit"
        Me.cbocusdebit.Size = New System.Drawing.Size(775, 21)
        Me.cbocusdebit.TabIndex = 2
        '
        'txttaxdebit
        '
        Me.txttaxdebit.BackColor = System.Drawing.Color.Linen
        Me.txttaxdebit.Location = New System.Drawing.Point(723, 289)
        Me.txttaxdebit.Name = "txttaxdebit"
        Me.txttaxdebit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxdebit.TabIndex = 11
        '
        'cboitemdebit
        '
        Me.cboitemdebit.DropDownWidth = 300
        Me.cboitemdebit.FormattingEnabled = True
        Me.cboitemdebit.Location = New System.Drawing.Point(65, 290)
        Me.cboitemdebit.Name = "cboitemdebit"
        Me.cboitemdebit.Size = New System.Drawing.Size(228, 21)
        Me.cboitemdebit.TabIndex = 3
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(415, 320)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(55, 13)
        Me.Label237.TabIndex = 489
        Me.Label237.Text = "Remarks :"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(865, 269)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(66, 13)
        Me.Label238.TabIndex = 488
        Me.Label238.Text = "Price (VND):"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(725, 270)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(31, 13)
        Me.Label239.TabIndex = 487
        Me.Label239.Text = "Tax :"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(485, 271)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(73, 13)
        Me.Label240.TabIndex = 486
        Me.Label240.Text = "Price no Tax :"
        '
        'txtpricenotaxdebit
        '
        Me.txtpricenotaxdebit.Location = New System.Drawing.Point(488, 290)
        Me.txtpricenotaxdebit.Name = "txtpricenotaxdebit"
        Me.txtpricenotaxdebit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxdebit.TabIndex = 8
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(323, 271)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(26, 13)
        Me.Label241.TabIndex = 483
        Me.Label241.Text = "Unit"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(296, 271)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(29, 13)
        Me.Label242.TabIndex = 482
        Me.Label242.Text = "Curr."
        '
        'txtcurrdebit
        '
        Me.txtcurrdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrdebit.Location = New System.Drawing.Point(295, 290)
        Me.txtcurrdebit.Name = "txtcurrdebit"
        Me.txtcurrdebit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrdebit.TabIndex = 4
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(25, 295)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(35, 13)
        Me.Label243.TabIndex = 481
        Me.Label243.Text = "Items."
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(29, 248)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(28, 13)
        Me.Label244.TabIndex = 480
        Me.Label244.Text = "Cus."
        '
        'dgddebitGrid
        '
        Me.dgddebitGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgddebitGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgddebitGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.inboundfreightid_debit, Me.inboundid_debit, Me.customerid_debit, Me.company_debit, Me.itemid_debit, Me.Item_debit, Me.currency_debit, Me.containertype_debit, Me.quantity_debit, Me.unitprice_debit, Me.pricetruocthue_debit, Me.tigia_debit, Me.pricenotaxvnd_debit, Me.taxprice_debit, Me.pricethue_debit, Me.price_debit, Me.note_debit, Me.paycheck_debit, Me.Os_debit, Me.ngay_debit, Me.ngayhoadon_debit})
        Me.dgddebitGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgddebitGrid.Location = New System.Drawing.Point(10, 6)
        Me.dgddebitGrid.Name = "dgddebitGrid"
        Me.dgddebitGrid.Size = New System.Drawing.Size(972, 217)
        Me.dgddebitGrid.TabIndex = 479
        '
        'inboundfreightid_debit
        '
        Me.inboundfreightid_debit.DataPropertyName = "inboundfreightid"
        Me.inboundfreightid_debit.HeaderText = "inboundfreightid"
        Me.inboundfreightid_debit.Name = "inboundfreightid_debit"
        Me.inboundfreightid_debit.Visible = False
        '
        'inboundid_debit
        '
        Me.inboundid_debit.DataPropertyName = "inboundid"
        Me.inboundid_debit.HeaderText = "inboundid"
        Me.inboundid_debit.Name = "inboundid_debit"
        Me.inboundid_debit.Visible = False
        '
        'customerid_debit
        '
        Me.customerid_debit.DataPropertyName = "customerid"
        Me.customerid_debit.HeaderText = "customerid"
        Me.customerid_debit.Name = "customerid_debit"
        Me.customerid_debit.Visible = False
        '
        'company_debit
        '
        Me.company_debit.DataPropertyName = "company"
        Me.company_debit.HeaderText = "Company"
        Me.company_debit.Name = "company_debit"
        '
        'itemid_debit
        '
        Me.itemid_debit.DataPropertyName = "itemid"
        Me.itemid_debit.HeaderText = "itemid"
        Me.itemid_debit.Name = "itemid_debit"
        Me.itemid_debit.Visible = False
        '
        'Item_debit
        '
        Me.Item_debit.DataPropertyName = "Item"
        Me.Item_debit.HeaderText = "Item"
        Me.Item_debit.Name = "Item_debit"
        '
        'currency_debit
        '
        Me.currency_debit.DataPropertyName = "currency"
        Me.currency_debit.HeaderText = "Currency"
        Me.currency_debit.Name = "currency_debit"
        '
        'containertype_debit
        '
        Me.containertype_debit.DataPropertyName = "containertype"
        Me.containertype_debit.HeaderText = "Container Type"
        Me.containertype_debit.Name = "containertype_debit"
        '
        'quantity_debit
        '
        Me.quantity_debit.DataPropertyName = "quantity"
        Me.quantity_debit.HeaderText = "Quantity"
        Me.quantity_debit.Name = "quantity_debit"
        '
        'unitprice_debit
        '
        Me.unitprice_debit.DataPropertyName = "unitprice"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.unitprice_debit.DefaultCellStyle = DataGridViewCellStyle1
        Me.unitprice_debit.HeaderText = "Unit price"
        Me.unitprice_debit.Name = "unitprice_debit"
        '
        'pricetruocthue_debit
        '
        Me.pricetruocthue_debit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.pricetruocthue_debit.DefaultCellStyle = DataGridViewCellStyle2
        Me.pricetruocthue_debit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_debit.Name = "pricetruocthue_debit"
        '
        'tigia_debit
        '
        Me.tigia_debit.DataPropertyName = "tigia"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.tigia_debit.DefaultCellStyle = DataGridViewCellStyle3
        Me.tigia_debit.HeaderText = "Ex."
        Me.tigia_debit.Name = "tigia_debit"
        '
        'pricenotaxvnd_debit
        '
        Me.pricenotaxvnd_debit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.pricenotaxvnd_debit.DefaultCellStyle = DataGridViewCellStyle4
        Me.pricenotaxvnd_debit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_debit.Name = "pricenotaxvnd_debit"
        '
        'taxprice_debit
        '
        Me.taxprice_debit.DataPropertyName = "taxprice"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.taxprice_debit.DefaultCellStyle = DataGridViewCellStyle5
        Me.taxprice_debit.HeaderText = "Tax"
        Me.taxprice_debit.Name = "taxprice_debit"
        '
        'pricethue_debit
        '
        Me.pricethue_debit.DataPropertyName = "pricethue"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.pricethue_debit.DefaultCellStyle = DataGridViewCellStyle6
        Me.pricethue_debit.HeaderText = "Price (Tax)"
        Me.pricethue_debit.Name = "pricethue_debit"
        '
        'price_debit
        '
        Me.price_debit.DataPropertyName = "price"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.price_debit.DefaultCellStyle = DataGridViewCellStyle7
        Me.price_debit.HeaderText = "Price"
        Me.price_debit.Name = "price_debit"
        '
        'note_debit
        '
        Me.note_debit.DataPropertyName = "note"
        Me.note_debit.HeaderText = "Note"
        Me.note_debit.Name = "note_debit"
        '
        'paycheck_debit
        '
        Me.paycheck_debit.DataPropertyName = "paycheck"
        Me.paycheck_debit.HeaderText = "Pay"
        Me.paycheck_debit.Name = "paycheck_debit"
        '
        'Os_debit
        '
        Me.Os_debit.DataPropertyName = "os"
        Me.Os_debit.HeaderText = "OS"
        Me.Os_debit.Name = "Os_debit"
        '
        'ngay_debit
        '
        Me.ngay_debit.DataPropertyName = "ngay"
        Me.ngay_debit.HeaderText = "Date"
        Me.ngay_debit.Name = "ngay_debit"
        '
        'ngayhoadon_debit
        '
        Me.ngayhoadon_debit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_debit.HeaderText = "Invoice"
        Me.ngayhoadon_debit.Name = "ngayhoadon_debit"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.txtfindCus1)
        Me.TabPage3.Controls.Add(Me.txtunitcredit)
        Me.TabPage3.Controls.Add(Me.Button26)
        Me.TabPage3.Controls.Add(Me.txtpricenotaxvndcredit)
        Me.TabPage3.Controls.Add(Me.Label247)
        Me.TabPage3.Controls.Add(Me.txtinvoicenocredit)
        Me.TabPage3.Controls.Add(Me.txtinvoicecredit)
        Me.TabPage3.Controls.Add(Me.chkpaycredit)
        Me.TabPage3.Controls.Add(Me.txtpricetaxcredit)
        Me.TabPage3.Controls.Add(Me.Label248)
        Me.TabPage3.Controls.Add(Me.cmdcancel_credit)
        Me.TabPage3.Controls.Add(Me.cmdok_credit)
        Me.TabPage3.Controls.Add(Me.cmdnguoccredit)
        Me.TabPage3.Controls.Add(Me.Label249)
        Me.TabPage3.Controls.Add(Me.txtexcredit)
        Me.TabPage3.Controls.Add(Me.Label250)
        Me.TabPage3.Controls.Add(Me.Label251)
        Me.TabPage3.Controls.Add(Me.Label252)
        Me.TabPage3.Controls.Add(Me.chkoscredit)
        Me.TabPage3.Controls.Add(Me.Label253)
        Me.TabPage3.Controls.Add(Me.Label254)
        Me.TabPage3.Controls.Add(Me.txtunitpricecredit)
        Me.TabPage3.Controls.Add(Me.Label255)
        Me.TabPage3.Controls.Add(Me.txtquantitycredit)
        Me.TabPage3.Controls.Add(Me.txtremarkscredit)
        Me.TabPage3.Controls.Add(Me.txtpricecredit)
        Me.TabPage3.Controls.Add(Me.cbocuscredit)
        Me.TabPage3.Controls.Add(Me.txttaxcredit)
        Me.TabPage3.Controls.Add(Me.cboitemcredit)
        Me.TabPage3.Controls.Add(Me.Label256)
        Me.TabPage3.Controls.Add(Me.Label257)
        Me.TabPage3.Controls.Add(Me.Label258)
        Me.TabPage3.Controls.Add(Me.Label259)
        Me.TabPage3.Controls.Add(Me.txtpricenotaxcredit)
        Me.TabPage3.Controls.Add(Me.Label260)
        Me.TabPage3.Controls.Add(Me.Label261)
        Me.TabPage3.Controls.Add(Me.txtcurrcredit)
        Me.TabPage3.Controls.Add(Me.Label262)
        Me.TabPage3.Controls.Add(Me.Label263)
        Me.TabPage3.Controls.Add(Me.dgdCreditGrid)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(988, 368)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credit (Buy) "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(156, 229)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(22, 23)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = ">"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'txtfindCus1
        '
        Me.txtfindCus1.Location = New System.Drawing.Point(54, 231)
        Me.txtfindCus1.Name = "txtfindCus1"
        Me.txtfindCus1.Size = New System.Drawing.Size(99, 20)
        Me.txtfindCus1.TabIndex = 0
        '
        'txtunitcredit
        '
        Me.txtunitcredit.DropDownWidth = 400
        Me.txtunitcredit.FormattingEnabled = True
        Me.txtunitcredit.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR", "CBM"})
        Me.txtunitcredit.Location = New System.Drawing.Point(326, 287)
        Me.txtunitcredit.Name = "txtunitcredit"
        Me.txtunitcredit.Size = New System.Drawing.Size(57, 21)
        Me.txtunitcredit.TabIndex = 5
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(941, 255)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(36, 23)
        Me.Button26.TabIndex = 579
        Me.Button26.Text = "Cal."
        Me.Button26.UseVisualStyleBackColor = True
        '
        'txtpricenotaxvndcredit
        '
        Me.txtpricenotaxvndcredit.Location = New System.Drawing.Point(601, 287)
        Me.txtpricenotaxvndcredit.Name = "txtpricenotaxvndcredit"
        Me.txtpricenotaxvndcredit.Size = New System.Drawing.Size(107, 20)
        Me.txtpricenotaxvndcredit.TabIndex = 10
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(586, 266)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(105, 13)
        Me.Label247.TabIndex = 572
        Me.Label247.Text = "Price no Tax (VND) :"
        '
        'txtinvoicenocredit
        '
        Me.txtinvoicenocredit.Location = New System.Drawing.Point(249, 335)
        Me.txtinvoicenocredit.Name = "txtinvoicenocredit"
        Me.txtinvoicenocredit.Size = New System.Drawing.Size(191, 20)
        Me.txtinvoicenocredit.TabIndex = 18
        '
        'txtinvoicecredit
        '
        Me.txtinvoicecredit.Location = New System.Drawing.Point(92, 336)
        Me.txtinvoicecredit.Name = "txtinvoicecredit"
        Me.txtinvoicecredit.Size = New System.Drawing.Size(151, 20)
        Me.txtinvoicecredit.TabIndex = 17
        '
        'chkpaycredit
        '
        Me.chkpaycredit.AutoSize = True
        Me.chkpaycredit.Location = New System.Drawing.Point(63, 342)
        Me.chkpaycredit.Name = "chkpaycredit"
        Me.chkpaycredit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaycredit.TabIndex = 16
        Me.chkpaycredit.UseVisualStyleBackColor = True
        '
        'txtpricetaxcredit
        '
        Me.txtpricetaxcredit.BackColor = System.Drawing.Color.Linen
        Me.txtpricetaxcredit.Location = New System.Drawing.Point(771, 287)
        Me.txtpricetaxcredit.Name = "txtpricetaxcredit"
        Me.txtpricetaxcredit.Size = New System.Drawing.Size(80, 20)
        Me.txtpricetaxcredit.TabIndex = 13
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(768, 268)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(64, 13)
        Me.Label248.TabIndex = 571
        Me.Label248.Text = "Price (Tax) :"
        '
        'cmdcancel_credit
        '
        Me.cmdcancel_credit.Location = New System.Drawing.Point(821, 333)
        Me.cmdcancel_credit.Name = "cmdcancel_credit"
        Me.cmdcancel_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_credit.TabIndex = 20
        Me.cmdcancel_credit.Text = "Cancel"
        Me.cmdcancel_credit.UseVisualStyleBackColor = True
        '
        'cmdok_credit
        '
        Me.cmdok_credit.Location = New System.Drawing.Point(902, 333)
        Me.cmdok_credit.Name = "cmdok_credit"
        Me.cmdok_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_credit.TabIndex = 21
        Me.cmdok_credit.Text = "Ok"
        Me.cmdok_credit.UseVisualStyleBackColor = True
        '
        'cmdnguoccredit
        '
        Me.cmdnguoccredit.Location = New System.Drawing.Point(746, 285)
        Me.cmdnguoccredit.Name = "cmdnguoccredit"
        Me.cmdnguoccredit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguoccredit.TabIndex = 12
        Me.cmdnguoccredit.Text = "<"
        Me.cmdnguoccredit.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(556, 267)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(28, 13)
        Me.Label249.TabIndex = 570
        Me.Label249.Text = "Exc."
        '
        'txtexcredit
        '
        Me.txtexcredit.BackColor = System.Drawing.Color.Linen
        Me.txtexcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexcredit.Location = New System.Drawing.Point(555, 286)
        Me.txtexcredit.Name = "txtexcredit"
        Me.txtexcredit.Size = New System.Drawing.Size(40, 20)
        Me.txtexcredit.TabIndex = 9
        Me.txtexcredit.Text = "1"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(248, 319)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(51, 13)
        Me.Label250.TabIndex = 569
        Me.Label250.Text = "Inv. No. :"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(89, 320)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(85, 13)
        Me.Label251.TabIndex = 568
        Me.Label251.Text = "Date Received :"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(19, 320)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(43, 13)
        Me.Label252.TabIndex = 567
        Me.Label252.Text = "Over S."
        '
        'chkoscredit
        '
        Me.chkoscredit.AutoSize = True
        Me.chkoscredit.Location = New System.Drawing.Point(39, 342)
        Me.chkoscredit.Name = "chkoscredit"
        Me.chkoscredit.Size = New System.Drawing.Size(15, 14)
        Me.chkoscredit.TabIndex = 15
        Me.chkoscredit.UseVisualStyleBackColor = True
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(60, 320)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(28, 13)
        Me.Label253.TabIndex = 566
        Me.Label253.Text = "Pay."
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(420, 268)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(59, 13)
        Me.Label254.TabIndex = 561
        Me.Label254.Text = "Unit Price :"
        '
        'txtunitpricecredit
        '
        Me.txtunitpricecredit.Location = New System.Drawing.Point(423, 287)
        Me.txtunitpricecredit.Name = "txtunitpricecredit"
        Me.txtunitpricecredit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricecredit.TabIndex = 7
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(390, 268)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(26, 13)
        Me.Label255.TabIndex = 560
        Me.Label255.Text = "Qty."
        '
        'txtquantitycredit
        '
        Me.txtquantitycredit.BackColor = System.Drawing.Color.Linen
        Me.txtquantitycredit.Location = New System.Drawing.Point(389, 287)
        Me.txtquantitycredit.Name = "txtquantitycredit"
        Me.txtquantitycredit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitycredit.TabIndex = 6
        '
        'txtremarkscredit
        '
        Me.txtremarkscredit.Location = New System.Drawing.Point(446, 335)
        Me.txtremarkscredit.Name = "txtremarkscredit"
        Me.txtremarkscredit.Size = New System.Drawing.Size(345, 20)
        Me.txtremarkscredit.TabIndex = 19
        '
        'txtpricecredit
        '
        Me.txtpricecredit.BackColor = System.Drawing.Color.Linen
        Me.txtpricecredit.Location = New System.Drawing.Point(856, 286)
        Me.txtpricecredit.Name = "txtpricecredit"
        Me.txtpricecredit.Size = New System.Drawing.Size(121, 20)
        Me.txtpricecredit.TabIndex = 14
        '
        'cbocuscredit
        '
        Me.cbocuscredit.DropDownWidth = 400
        Me.cbocuscredit.FormattingEnabled = True
        Me.cbocuscredit.Location = New System.Drawing.Point(183, 230)
        Me.cbocuscredit.Name = "cbocuscredit"
        Me.cbocuscredit.Size = New System.Drawing.Size(794, 21)
        Me.cbocuscredit.TabIndex = 2
        '
        'txttaxcredit
        '
        Me.txttaxcredit.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txttaxcredit.Location = New System.Drawing.Point(710, 287)
        Me.txttaxcredit.Name = "txttaxcredit"
        Me.txttaxcredit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxcredit.TabIndex = 11
        '
        'cboitemcredit
        '
        Me.cboitemcredit.DropDownWidth = 300
        Me.cboitemcredit.FormattingEnabled = True
        Me.cboitemcredit.Location = New System.Drawing.Point(54, 287)
        Me.cboitemcredit.Name = "cboitemcredit"
        Me.cboitemcredit.Size = New System.Drawing.Size(239, 21)
        Me.cboitemcredit.TabIndex = 3
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(445, 314)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(55, 13)
        Me.Label256.TabIndex = 565
        Me.Label256.Text = "Remarks :"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(853, 267)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(66, 13)
        Me.Label257.TabIndex = 564
        Me.Label257.Text = "Price (VND):"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(712, 268)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(31, 13)
        Me.Label258.TabIndex = 563
        Me.Label258.Text = "Tax :"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(479, 268)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(73, 13)
        Me.Label259.TabIndex = 562
        Me.Label259.Text = "Price no Tax :"
        '
        'txtpricenotaxcredit
        '
        Me.txtpricenotaxcredit.Location = New System.Drawing.Point(482, 287)
        Me.txtpricenotaxcredit.Name = "txtpricenotaxcredit"
        Me.txtpricenotaxcredit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxcredit.TabIndex = 8
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(323, 268)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(26, 13)
        Me.Label260.TabIndex = 559
        Me.Label260.Text = "Unit"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(296, 268)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(29, 13)
        Me.Label261.TabIndex = 558
        Me.Label261.Text = "Curr."
        '
        'txtcurrcredit
        '
        Me.txtcurrcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrcredit.Location = New System.Drawing.Point(295, 287)
        Me.txtcurrcredit.Name = "txtcurrcredit"
        Me.txtcurrcredit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrcredit.TabIndex = 4
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(13, 290)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(35, 13)
        Me.Label262.TabIndex = 557
        Me.Label262.Text = "Items."
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(19, 233)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(28, 13)
        Me.Label263.TabIndex = 556
        Me.Label263.Text = "Cus."
        '
        'dgdCreditGrid
        '
        Me.dgdCreditGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCreditGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCreditGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.inboundfreightid_credit, Me.inboundid_credit, Me.customerid_credit, Me.company_credit, Me.itemid_credit, Me.Item_credit, Me.currency_credit, Me.containertype_credit, Me.quantity_credit, Me.unitprice_credit, Me.pricetruocthue_credit, Me.tigia_credit, Me.pricenotaxvnd_credit, Me.taxprice_credit, Me.pricethue_credit, Me.price_credit, Me.note_credit, Me.paycheck_credit, Me.Os_credit, Me.ngay_credit, Me.ngayhoadon_credit})
        Me.dgdCreditGrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.dgdCreditGrid.Location = New System.Drawing.Point(10, 6)
        Me.dgdCreditGrid.Name = "dgdCreditGrid"
        Me.dgdCreditGrid.Size = New System.Drawing.Size(967, 215)
        Me.dgdCreditGrid.TabIndex = 555
        '
        'inboundfreightid_credit
        '
        Me.inboundfreightid_credit.DataPropertyName = "inboundfreightid"
        Me.inboundfreightid_credit.HeaderText = "inboundfreightid"
        Me.inboundfreightid_credit.Name = "inboundfreightid_credit"
        Me.inboundfreightid_credit.Visible = False
        '
        'inboundid_credit
        '
        Me.inboundid_credit.DataPropertyName = "inboundid"
        Me.inboundid_credit.HeaderText = "inboundid"
        Me.inboundid_credit.Name = "inboundid_credit"
        Me.inboundid_credit.Visible = False
        '
        'customerid_credit
        '
        Me.customerid_credit.DataPropertyName = "customerid"
        Me.customerid_credit.HeaderText = "customerid"
        Me.customerid_credit.Name = "customerid_credit"
        Me.customerid_credit.Visible = False
        '
        'company_credit
        '
        Me.company_credit.DataPropertyName = "company"
        Me.company_credit.HeaderText = "Company"
        Me.company_credit.Name = "company_credit"
        '
        'itemid_credit
        '
        Me.itemid_credit.DataPropertyName = "itemid"
        Me.itemid_credit.HeaderText = "itemid"
        Me.itemid_credit.Name = "itemid_credit"
        Me.itemid_credit.Visible = False
        '
        'Item_credit
        '
        Me.Item_credit.DataPropertyName = "Item"
        Me.Item_credit.HeaderText = "Item"
        Me.Item_credit.Name = "Item_credit"
        '
        'currency_credit
        '
        Me.currency_credit.DataPropertyName = "currency"
        Me.currency_credit.HeaderText = "Currency"
        Me.currency_credit.Name = "currency_credit"
        '
        'containertype_credit
        '
        Me.containertype_credit.DataPropertyName = "containertype"
        Me.containertype_credit.HeaderText = "Container Type"
        Me.containertype_credit.Name = "containertype_credit"
        '
        'quantity_credit
        '
        Me.quantity_credit.DataPropertyName = "quantity"
        Me.quantity_credit.HeaderText = "Quantity"
        Me.quantity_credit.Name = "quantity_credit"
        '
        'unitprice_credit
        '
        Me.unitprice_credit.DataPropertyName = "unitprice"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.unitprice_credit.DefaultCellStyle = DataGridViewCellStyle8
        Me.unitprice_credit.HeaderText = "Unit price"
        Me.unitprice_credit.Name = "unitprice_credit"
        '
        'pricetruocthue_credit
        '
        Me.pricetruocthue_credit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.pricetruocthue_credit.DefaultCellStyle = DataGridViewCellStyle9
        Me.pricetruocthue_credit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_credit.Name = "pricetruocthue_credit"
        '
        'tigia_credit
        '
        Me.tigia_credit.DataPropertyName = "tigia"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.tigia_credit.DefaultCellStyle = DataGridViewCellStyle10
        Me.tigia_credit.HeaderText = "Ex."
        Me.tigia_credit.Name = "tigia_credit"
        '
        'pricenotaxvnd_credit
        '
        Me.pricenotaxvnd_credit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.pricenotaxvnd_credit.DefaultCellStyle = DataGridViewCellStyle11
        Me.pricenotaxvnd_credit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_credit.Name = "pricenotaxvnd_credit"
        '
        'taxprice_credit
        '
        Me.taxprice_credit.DataPropertyName = "taxprice"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.taxprice_credit.DefaultCellStyle = DataGridViewCellStyle12
        Me.taxprice_credit.HeaderText = "Tax"
        Me.taxprice_credit.Name = "taxprice_credit"
        '
        'pricethue_credit
        '
        Me.pricethue_credit.DataPropertyName = "pricethue"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.pricethue_credit.DefaultCellStyle = DataGridViewCellStyle13
        Me.pricethue_credit.HeaderText = "Price (Tax)"
        Me.pricethue_credit.Name = "pricethue_credit"
        '
        'price_credit
        '
        Me.price_credit.DataPropertyName = "price"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.price_credit.DefaultCellStyle = DataGridViewCellStyle14
        Me.price_credit.HeaderText = "Price"
        Me.price_credit.Name = "price_credit"
        '
        'note_credit
        '
        Me.note_credit.DataPropertyName = "note"
        Me.note_credit.HeaderText = "Note"
        Me.note_credit.Name = "note_credit"
        '
        'paycheck_credit
        '
        Me.paycheck_credit.DataPropertyName = "paycheck"
        Me.paycheck_credit.HeaderText = "Pay"
        Me.paycheck_credit.Name = "paycheck_credit"
        '
        'Os_credit
        '
        Me.Os_credit.DataPropertyName = "os"
        Me.Os_credit.HeaderText = "OS"
        Me.Os_credit.Name = "Os_credit"
        '
        'ngay_credit
        '
        Me.ngay_credit.DataPropertyName = "ngay"
        Me.ngay_credit.HeaderText = "Date"
        Me.ngay_credit.Name = "ngay_credit"
        '
        'ngayhoadon_credit
        '
        Me.ngayhoadon_credit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_credit.HeaderText = "Invoice"
        Me.ngayhoadon_credit.Name = "ngayhoadon_credit"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.DeleteToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem1
        '
        Me.AddToolStripMenuItem1.Name = "AddToolStripMenuItem1"
        Me.AddToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem1.Text = "Add"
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
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.txtsumSelect)
        Me.TabPage4.Controls.Add(Me.dgdCreditGrid1)
        Me.TabPage4.Controls.Add(Me.dgddebitGrid1)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.txtprofitvnd)
        Me.TabPage4.Controls.Add(Me.txtprofitusd)
        Me.TabPage4.Controls.Add(Me.txttongchiVND)
        Me.TabPage4.Controls.Add(Me.txttongchiUSD)
        Me.TabPage4.Controls.Add(Me.txttongthuVND)
        Me.TabPage4.Controls.Add(Me.txttongthuUSD)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(988, 368)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Profit"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(519, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 562
        Me.Label11.Text = "Sum(...)"
        '
        'txtsumSelect
        '
        Me.txtsumSelect.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtsumSelect.Location = New System.Drawing.Point(492, 79)
        Me.txtsumSelect.Name = "txtsumSelect"
        Me.txtsumSelect.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect.TabIndex = 561
        '
        'dgdCreditGrid1
        '
        Me.dgdCreditGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCreditGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCreditGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.inboundfreightid_credit1, Me.inboundid_credit1, Me.customerid_credit1, Me.company_credit1, Me.itemid_credit1, Me.Item_credit1, Me.currency_credit1, Me.containertype_credit1, Me.quantity_credit1, Me.unitprice_credit1, Me.pricetruocthue_credit1, Me.tigia_credit1, Me.pricenotaxvnd_credit1, Me.taxprice_credit1, Me.pricethue_credit1, Me.price_credit1, Me.note_credit1, Me.paycheck_credit1, Me.Os_credit1, Me.ngay_credit1, Me.ngayhoadon_credit1})
        Me.dgdCreditGrid1.Location = New System.Drawing.Point(545, 105)
        Me.dgdCreditGrid1.Name = "dgdCreditGrid1"
        Me.dgdCreditGrid1.Size = New System.Drawing.Size(426, 257)
        Me.dgdCreditGrid1.TabIndex = 559
        '
        'inboundfreightid_credit1
        '
        Me.inboundfreightid_credit1.DataPropertyName = "inboundfreightid"
        Me.inboundfreightid_credit1.HeaderText = "inboundfreightid"
        Me.inboundfreightid_credit1.Name = "inboundfreightid_credit1"
        Me.inboundfreightid_credit1.Visible = False
        '
        'inboundid_credit1
        '
        Me.inboundid_credit1.DataPropertyName = "inboundid"
        Me.inboundid_credit1.HeaderText = "inboundid"
        Me.inboundid_credit1.Name = "inboundid_credit1"
        Me.inboundid_credit1.Visible = False
        '
        'customerid_credit1
        '
        Me.customerid_credit1.DataPropertyName = "customerid"
        Me.customerid_credit1.HeaderText = "customerid"
        Me.customerid_credit1.Name = "customerid_credit1"
        Me.customerid_credit1.Visible = False
        '
        'company_credit1
        '
        Me.company_credit1.DataPropertyName = "company"
        Me.company_credit1.HeaderText = "Company"
        Me.company_credit1.Name = "company_credit1"
        '
        'itemid_credit1
        '
        Me.itemid_credit1.DataPropertyName = "itemid"
        Me.itemid_credit1.HeaderText = "itemid"
        Me.itemid_credit1.Name = "itemid_credit1"
        Me.itemid_credit1.Visible = False
        '
        'Item_credit1
        '
        Me.Item_credit1.DataPropertyName = "Item"
        Me.Item_credit1.HeaderText = "Item"
        Me.Item_credit1.Name = "Item_credit1"
        '
        'currency_credit1
        '
        Me.currency_credit1.DataPropertyName = "currency"
        Me.currency_credit1.HeaderText = "Currency"
        Me.currency_credit1.Name = "currency_credit1"
        '
        'containertype_credit1
        '
        Me.containertype_credit1.DataPropertyName = "containertype"
        Me.containertype_credit1.HeaderText = "Container Type"
        Me.containertype_credit1.Name = "containertype_credit1"
        '
        'quantity_credit1
        '
        Me.quantity_credit1.DataPropertyName = "quantity"
        Me.quantity_credit1.HeaderText = "Quantity"
        Me.quantity_credit1.Name = "quantity_credit1"
        '
        'unitprice_credit1
        '
        Me.unitprice_credit1.DataPropertyName = "unitprice"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.unitprice_credit1.DefaultCellStyle = DataGridViewCellStyle15
        Me.unitprice_credit1.HeaderText = "Unit price"
        Me.unitprice_credit1.Name = "unitprice_credit1"
        '
        'pricetruocthue_credit1
        '
        Me.pricetruocthue_credit1.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.pricetruocthue_credit1.DefaultCellStyle = DataGridViewCellStyle16
        Me.pricetruocthue_credit1.HeaderText = "Price (no tax)"
        Me.pricetruocthue_credit1.Name = "pricetruocthue_credit1"
        '
        'tigia_credit1
        '
        Me.tigia_credit1.DataPropertyName = "tigia"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.tigia_credit1.DefaultCellStyle = DataGridViewCellStyle17
        Me.tigia_credit1.HeaderText = "Ex."
        Me.tigia_credit1.Name = "tigia_credit1"
        '
        'pricenotaxvnd_credit1
        '
        Me.pricenotaxvnd_credit1.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.pricenotaxvnd_credit1.DefaultCellStyle = DataGridViewCellStyle18
        Me.pricenotaxvnd_credit1.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_credit1.Name = "pricenotaxvnd_credit1"
        '
        'taxprice_credit1
        '
        Me.taxprice_credit1.DataPropertyName = "taxprice"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.taxprice_credit1.DefaultCellStyle = DataGridViewCellStyle19
        Me.taxprice_credit1.HeaderText = "Tax"
        Me.taxprice_credit1.Name = "taxprice_credit1"
        '
        'pricethue_credit1
        '
        Me.pricethue_credit1.DataPropertyName = "pricethue"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.pricethue_credit1.DefaultCellStyle = DataGridViewCellStyle20
        Me.pricethue_credit1.HeaderText = "Price (Tax)"
        Me.pricethue_credit1.Name = "pricethue_credit1"
        '
        'price_credit1
        '
        Me.price_credit1.DataPropertyName = "price"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.price_credit1.DefaultCellStyle = DataGridViewCellStyle21
        Me.price_credit1.HeaderText = "Price"
        Me.price_credit1.Name = "price_credit1"
        '
        'note_credit1
        '
        Me.note_credit1.DataPropertyName = "note"
        Me.note_credit1.HeaderText = "Note"
        Me.note_credit1.Name = "note_credit1"
        '
        'paycheck_credit1
        '
        Me.paycheck_credit1.DataPropertyName = "paycheck"
        Me.paycheck_credit1.HeaderText = "Pay"
        Me.paycheck_credit1.Name = "paycheck_credit1"
        '
        'Os_credit1
        '
        Me.Os_credit1.DataPropertyName = "os"
        Me.Os_credit1.HeaderText = "OS"
        Me.Os_credit1.Name = "Os_credit1"
        '
        'ngay_credit1
        '
        Me.ngay_credit1.DataPropertyName = "ngay"
        Me.ngay_credit1.HeaderText = "Date"
        Me.ngay_credit1.Name = "ngay_credit1"
        '
        'ngayhoadon_credit1
        '
        Me.ngayhoadon_credit1.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_credit1.HeaderText = "Invoice"
        Me.ngayhoadon_credit1.Name = "ngayhoadon_credit1"
        '
        'dgddebitGrid1
        '
        Me.dgddebitGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgddebitGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgddebitGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.inboundfreightid_debit1, Me.inboundid_debit1, Me.customerid_debit1, Me.company_debit1, Me.itemid_debit1, Me.Item_debit1, Me.currency_debit1, Me.containertype_debit1, Me.quantity_debit1, Me.unitprice_debit1, Me.pricetruocthue_debit1, Me.tigia_debit1, Me.pricenotaxvnd_debit1, Me.taxprice_debit1, Me.pricethue_debit1, Me.price_debit1, Me.note_debit1, Me.DataGridViewTextBoxColumn1, Me.Os_debit1, Me.ngay_debit1, Me.ngayhoadon_debit1})
        Me.dgddebitGrid1.Location = New System.Drawing.Point(6, 105)
        Me.dgddebitGrid1.Name = "dgddebitGrid1"
        Me.dgddebitGrid1.Size = New System.Drawing.Size(533, 257)
        Me.dgddebitGrid1.TabIndex = 558
        '
        'inboundfreightid_debit1
        '
        Me.inboundfreightid_debit1.DataPropertyName = "inboundfreightid"
        Me.inboundfreightid_debit1.HeaderText = "inboundfreightid"
        Me.inboundfreightid_debit1.Name = "inboundfreightid_debit1"
        Me.inboundfreightid_debit1.Visible = False
        '
        'inboundid_debit1
        '
        Me.inboundid_debit1.DataPropertyName = "inboundid"
        Me.inboundid_debit1.HeaderText = "inboundid"
        Me.inboundid_debit1.Name = "inboundid_debit1"
        Me.inboundid_debit1.Visible = False
        '
        'customerid_debit1
        '
        Me.customerid_debit1.DataPropertyName = "customerid"
        Me.customerid_debit1.HeaderText = "customerid"
        Me.customerid_debit1.Name = "customerid_debit1"
        Me.customerid_debit1.Visible = False
        '
        'company_debit1
        '
        Me.company_debit1.DataPropertyName = "company"
        Me.company_debit1.HeaderText = "Company"
        Me.company_debit1.Name = "company_debit1"
        '
        'itemid_debit1
        '
        Me.itemid_debit1.DataPropertyName = "itemid"
        Me.itemid_debit1.HeaderText = "itemid"
        Me.itemid_debit1.Name = "itemid_debit1"
        Me.itemid_debit1.Visible = False
        '
        'Item_debit1
        '
        Me.Item_debit1.DataPropertyName = "Item"
        Me.Item_debit1.HeaderText = "Item"
        Me.Item_debit1.Name = "Item_debit1"
        '
        'currency_debit1
        '
        Me.currency_debit1.DataPropertyName = "currency"
        Me.currency_debit1.HeaderText = "Currency"
        Me.currency_debit1.Name = "currency_debit1"
        '
        'containertype_debit1
        '
        Me.containertype_debit1.DataPropertyName = "containertype"
        Me.containertype_debit1.HeaderText = "Container Type"
        Me.containertype_debit1.Name = "containertype_debit1"
        '
        'quantity_debit1
        '
        Me.quantity_debit1.DataPropertyName = "quantity"
        Me.quantity_debit1.HeaderText = "Quantity"
        Me.quantity_debit1.Name = "quantity_debit1"
        '
        'unitprice_debit1
        '
        Me.unitprice_debit1.DataPropertyName = "unitprice"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.unitprice_debit1.DefaultCellStyle = DataGridViewCellStyle22
        Me.unitprice_debit1.HeaderText = "Unit price"
        Me.unitprice_debit1.Name = "unitprice_debit1"
        '
        'pricetruocthue_debit1
        '
        Me.pricetruocthue_debit1.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.pricetruocthue_debit1.DefaultCellStyle = DataGridViewCellStyle23
        Me.pricetruocthue_debit1.HeaderText = "Price (no tax)"
        Me.pricetruocthue_debit1.Name = "pricetruocthue_debit1"
        '
        'tigia_debit1
        '
        Me.tigia_debit1.DataPropertyName = "tigia"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.tigia_debit1.DefaultCellStyle = DataGridViewCellStyle24
        Me.tigia_debit1.HeaderText = "Ex."
        Me.tigia_debit1.Name = "tigia_debit1"
        '
        'pricenotaxvnd_debit1
        '
        Me.pricenotaxvnd_debit1.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.pricenotaxvnd_debit1.DefaultCellStyle = DataGridViewCellStyle25
        Me.pricenotaxvnd_debit1.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_debit1.Name = "pricenotaxvnd_debit1"
        '
        'taxprice_debit1
        '
        Me.taxprice_debit1.DataPropertyName = "taxprice"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.taxprice_debit1.DefaultCellStyle = DataGridViewCellStyle26
        Me.taxprice_debit1.HeaderText = "Tax"
        Me.taxprice_debit1.Name = "taxprice_debit1"
        '
        'pricethue_debit1
        '
        Me.pricethue_debit1.DataPropertyName = "pricethue"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.pricethue_debit1.DefaultCellStyle = DataGridViewCellStyle27
        Me.pricethue_debit1.HeaderText = "Price (Tax)"
        Me.pricethue_debit1.Name = "pricethue_debit1"
        '
        'price_debit1
        '
        Me.price_debit1.DataPropertyName = "price"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.price_debit1.DefaultCellStyle = DataGridViewCellStyle28
        Me.price_debit1.HeaderText = "Price"
        Me.price_debit1.Name = "price_debit1"
        '
        'note_debit1
        '
        Me.note_debit1.DataPropertyName = "note"
        Me.note_debit1.HeaderText = "Note"
        Me.note_debit1.Name = "note_debit1"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "paycheck"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Pay"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'Os_debit1
        '
        Me.Os_debit1.DataPropertyName = "os"
        Me.Os_debit1.HeaderText = "OS"
        Me.Os_debit1.Name = "Os_debit1"
        '
        'ngay_debit1
        '
        Me.ngay_debit1.DataPropertyName = "ngay"
        Me.ngay_debit1.HeaderText = "Date"
        Me.ngay_debit1.Name = "ngay_debit1"
        '
        'ngayhoadon_debit1
        '
        Me.ngayhoadon_debit1.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_debit1.HeaderText = "Invoice"
        Me.ngayhoadon_debit1.Name = "ngayhoadon_debit1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(215, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "VND"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "(USD)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Credit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Debit"
        '
        'txtprofitvnd
        '
        Me.txtprofitvnd.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtprofitvnd.Location = New System.Drawing.Point(176, 79)
        Me.txtprofitvnd.Name = "txtprofitvnd"
        Me.txtprofitvnd.Size = New System.Drawing.Size(111, 20)
        Me.txtprofitvnd.TabIndex = 14
        '
        'txtprofitusd
        '
        Me.txtprofitusd.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtprofitusd.Location = New System.Drawing.Point(70, 79)
        Me.txtprofitusd.Name = "txtprofitusd"
        Me.txtprofitusd.Size = New System.Drawing.Size(100, 20)
        Me.txtprofitusd.TabIndex = 13
        '
        'txttongchiVND
        '
        Me.txttongchiVND.Location = New System.Drawing.Point(176, 53)
        Me.txttongchiVND.Name = "txttongchiVND"
        Me.txttongchiVND.Size = New System.Drawing.Size(111, 20)
        Me.txttongchiVND.TabIndex = 12
        '
        'txttongchiUSD
        '
        Me.txttongchiUSD.Location = New System.Drawing.Point(70, 53)
        Me.txttongchiUSD.Name = "txttongchiUSD"
        Me.txttongchiUSD.Size = New System.Drawing.Size(100, 20)
        Me.txttongchiUSD.TabIndex = 11
        '
        'txttongthuVND
        '
        Me.txttongthuVND.Location = New System.Drawing.Point(176, 27)
        Me.txttongthuVND.Name = "txttongthuVND"
        Me.txttongthuVND.Size = New System.Drawing.Size(111, 20)
        Me.txttongthuVND.TabIndex = 9
        '
        'txttongthuUSD
        '
        Me.txttongthuUSD.Location = New System.Drawing.Point(70, 27)
        Me.txttongthuUSD.Name = "txttongthuUSD"
        Me.txttongthuUSD.Size = New System.Drawing.Size(100, 20)
        Me.txttongthuUSD.TabIndex = 10
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.CopyToolStripMenuItem, Me.smnuDelete, Me.smnuExportExcel, Me.PrintToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 25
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
        Me.smnuAdd.AutoToolTip = True
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        Me.smnuAdd.ToolTipText = "Thêm"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "&Edit"
        Me.smnuEdit.ToolTipText = "Sửa"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "&Delete"
        Me.smnuDelete.ToolTipText = "Xoá"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdPort.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.quotationID, Me.customer_id, Me.quotationNo, Me.Customer, Me.Subject, Me.o1, Me.o2, Me.o3, Me.o4, Me.terms, Me.validdate, Me.type, Me.shippingline, Me.frequency, Me.pol, Me.pod, Me.TransitTime, Me.SaleName, Me.remarks, Me.Approve, Me.Editable, Me.Continued, Me.userupdate, Me.dateupdate})
        Me.dgdPort.ContextMenuStrip = Me.ContextMenuStrip3
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdPort.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgdPort.Location = New System.Drawing.Point(12, 43)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(996, 125)
        Me.dgdPort.TabIndex = 29
        '
        'quotationID
        '
        Me.quotationID.DataPropertyName = "quotationID"
        Me.quotationID.HeaderText = "quotationID"
        Me.quotationID.Name = "quotationID"
        Me.quotationID.Visible = False
        Me.quotationID.Width = 87
        '
        'customer_id
        '
        Me.customer_id.DataPropertyName = "customer_id"
        Me.customer_id.HeaderText = "customer_id"
        Me.customer_id.Name = "customer_id"
        Me.customer_id.Visible = False
        Me.customer_id.Width = 89
        '
        'quotationNo
        '
        Me.quotationNo.DataPropertyName = "quotationNo"
        Me.quotationNo.HeaderText = "Quotation No. / Ref No."
        Me.quotationNo.Name = "quotationNo"
        '
        'Customer
        '
        Me.Customer.DataPropertyName = "company"
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        Me.Customer.Width = 76
        '
        'Subject
        '
        Me.Subject.DataPropertyName = "Subject"
        Me.Subject.HeaderText = "Subject"
        Me.Subject.Name = "Subject"
        Me.Subject.Visible = False
        Me.Subject.Width = 68
        '
        'o1
        '
        Me.o1.DataPropertyName = "o1"
        Me.o1.HeaderText = "I. /"
        Me.o1.Name = "o1"
        Me.o1.Visible = False
        Me.o1.Width = 39
        '
        'o2
        '
        Me.o2.DataPropertyName = "o2"
        Me.o2.HeaderText = "II. /"
        Me.o2.Name = "o2"
        Me.o2.Visible = False
        Me.o2.Width = 42
        '
        'o3
        '
        Me.o3.DataPropertyName = "o3"
        Me.o3.HeaderText = "III. /"
        Me.o3.Name = "o3"
        Me.o3.Visible = False
        Me.o3.Width = 44
        '
        'o4
        '
        Me.o4.DataPropertyName = "o4"
        Me.o4.HeaderText = "IV. /"
        Me.o4.Name = "o4"
        Me.o4.Visible = False
        Me.o4.Width = 45
        '
        'terms
        '
        Me.terms.DataPropertyName = "terms"
        Me.terms.HeaderText = "Terms and Conditions"
        Me.terms.Name = "terms"
        Me.terms.Width = 123
        '
        'validdate
        '
        Me.validdate.DataPropertyName = "validdate"
        Me.validdate.HeaderText = "Valid date"
        Me.validdate.Name = "validdate"
        Me.validdate.Width = 73
        '
        'type
        '
        Me.type.DataPropertyName = "type"
        Me.type.HeaderText = "Type"
        Me.type.Name = "type"
        Me.type.Width = 56
        '
        'shippingline
        '
        Me.shippingline.DataPropertyName = "shippingline"
        Me.shippingline.HeaderText = "Carrier"
        Me.shippingline.Name = "shippingline"
        Me.shippingline.Width = 62
        '
        'frequency
        '
        Me.frequency.DataPropertyName = "frequency"
        Me.frequency.HeaderText = "Frequency"
        Me.frequency.Name = "frequency"
        Me.frequency.Width = 82
        '
        'pol
        '
        Me.pol.DataPropertyName = "pol"
        Me.pol.HeaderText = "POL"
        Me.pol.Name = "pol"
        Me.pol.Width = 53
        '
        'pod
        '
        Me.pod.DataPropertyName = "pod"
        Me.pod.HeaderText = "POD"
        Me.pod.Name = "pod"
        Me.pod.Width = 55
        '
        'TransitTime
        '
        Me.TransitTime.DataPropertyName = "TransitTime"
        Me.TransitTime.HeaderText = "TransitTime"
        Me.TransitTime.Name = "TransitTime"
        Me.TransitTime.Width = 87
        '
        'SaleName
        '
        Me.SaleName.DataPropertyName = "SaleName"
        Me.SaleName.HeaderText = "SaleName"
        Me.SaleName.Name = "SaleName"
        Me.SaleName.Width = 81
        '
        'remarks
        '
        Me.remarks.DataPropertyName = "remarks"
        Me.remarks.HeaderText = "Remarks"
        Me.remarks.Name = "remarks"
        Me.remarks.Width = 74
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.Width = 72
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.Visible = False
        Me.Editable.Width = 70
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        Me.Continued.Width = 80
        '
        'userupdate
        '
        Me.userupdate.DataPropertyName = "userupdate"
        Me.userupdate.HeaderText = "User update"
        Me.userupdate.Name = "userupdate"
        Me.userupdate.Width = 83
        '
        'dateupdate
        '
        Me.dateupdate.DataPropertyName = "dateupdate"
        Me.dateupdate.HeaderText = "Date update"
        Me.dateupdate.Name = "dateupdate"
        Me.dateupdate.Width = 84
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHistoryToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(141, 26)
        '
        'ViewHistoryToolStripMenuItem
        '
        Me.ViewHistoryToolStripMenuItem.Name = "ViewHistoryToolStripMenuItem"
        Me.ViewHistoryToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ViewHistoryToolStripMenuItem.Text = "View History"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox3.Controls.Add(Me.chkbill)
        Me.GroupBox3.Controls.Add(Me.chkFreight)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.cboTo)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.cmdExitCopy)
        Me.GroupBox3.Controls.Add(Me.cmdOKCopy)
        Me.GroupBox3.Controls.Add(Me.cbofrom)
        Me.GroupBox3.Location = New System.Drawing.Point(266, 69)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(501, 79)
        Me.GroupBox3.TabIndex = 501
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Copy from SI."
        Me.GroupBox3.Visible = False
        '
        'chkbill
        '
        Me.chkbill.AutoSize = True
        Me.chkbill.Checked = True
        Me.chkbill.Location = New System.Drawing.Point(86, 49)
        Me.chkbill.Name = "chkbill"
        Me.chkbill.Size = New System.Drawing.Size(46, 17)
        Me.chkbill.TabIndex = 78
        Me.chkbill.TabStop = True
        Me.chkbill.Text = "Cus."
        Me.chkbill.UseVisualStyleBackColor = True
        '
        'chkFreight
        '
        Me.chkFreight.AutoSize = True
        Me.chkFreight.Location = New System.Drawing.Point(147, 49)
        Me.chkFreight.Name = "chkFreight"
        Me.chkFreight.Size = New System.Drawing.Size(117, 17)
        Me.chkFreight.TabIndex = 77
        Me.chkFreight.Text = "Freight & Surcharges"
        Me.chkFreight.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(267, 23)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(26, 13)
        Me.Label89.TabIndex = 73
        Me.Label89.Text = "To :"
        '
        'cboTo
        '
        Me.cboTo.FormattingEnabled = True
        Me.cboTo.Location = New System.Drawing.Point(298, 18)
        Me.cboTo.Name = "cboTo"
        Me.cboTo.Size = New System.Drawing.Size(196, 21)
        Me.cboTo.TabIndex = 72
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(28, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(59, 13)
        Me.Label47.TabIndex = 71
        Me.Label47.Text = "Ref (from) :"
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
        'cbofrom
        '
        Me.cbofrom.FormattingEnabled = True
        Me.cbofrom.Location = New System.Drawing.Point(88, 18)
        Me.cbofrom.Name = "cbofrom"
        Me.cbofrom.Size = New System.Drawing.Size(170, 21)
        Me.cbofrom.TabIndex = 0
        '
        'frmQuotationInbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 570)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuotationInbound"
        Me.Text = "Quotation Inbound"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgdCreditGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgddebitGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

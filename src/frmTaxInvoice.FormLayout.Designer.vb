Partial Class frmTaxInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.RadioOther = New System.Windows.Forms.RadioButton
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.XemPhiếuThuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HủyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtLydohuy = New System.Windows.Forms.TextBox
        Me.chkHuy = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.BáoCáoThuếToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCus = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.chkLogistics = New System.Windows.Forms.RadioButton
        Me.dgdCus = New System.Windows.Forms.DataGridView
        Me.HóaĐơnThườngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HóaĐơnXuấtKhẩuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AttachListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dgdCus1 = New System.Windows.Forms.DataGridView
        Me.Button4 = New System.Windows.Forms.Button
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.dtpfrom = New System.Windows.Forms.DateTimePicker
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.sohoadon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckPrint1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PayCheckDebit1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.blib_id1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.freightID1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETAETD1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemsdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.soluong1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtien1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thue1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthue1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tong1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkpay = New System.Windows.Forms.CheckBox
        Me.chkchiho = New System.Windows.Forms.CheckBox
        Me.CheckPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PayCheckDebit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.blib_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.freightID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemsdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.soluong = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tong = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtvesselvoy = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TaxInvoiceID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtoan = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chiho = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SerialNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Exchange = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Chungtu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RowNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Billnumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vesselvoy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateInvoice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MethodPayment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VATShow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerSign = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DirectorSign = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Huy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lydohuy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboINT_ID = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboDEP_CDE = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboVender_ID = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboXSITC = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboDMBTR = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboFre_CDE = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboCar_BL_CDE = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboBL_CDE = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboIE_flag = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cboBus_CodeA = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cboBus_type = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cboIM_cmpcde = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cboBus_Date = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboReg_CDE = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboBus_CodeB = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboDMBtr1 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboPort_cde = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cbobus_Place = New System.Windows.Forms.ComboBox
        Me.txtSerialNO = New System.Windows.Forms.ComboBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button8 = New System.Windows.Forms.Button
        Me.txttimBill = New System.Windows.Forms.TextBox
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.cbomethodpayment = New System.Windows.Forms.ComboBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPersonInCharge = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lbltax = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.dgdTaxInvoice = New System.Windows.Forms.DataGridView
        Me.cmdFind = New System.Windows.Forms.Button
        Me.txtShipper = New System.Windows.Forms.TextBox
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DelateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox
        Me.txtDirSign = New System.Windows.Forms.TextBox
        Me.txtCusSign = New System.Windows.Forms.TextBox
        Me.txtVAT = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.InputDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtVATShow = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtChungtu = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbobillnumber = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StaticiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtExchange = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioIn = New System.Windows.Forms.RadioButton
        Me.radioOut = New System.Windows.Forms.RadioButton
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgdCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdCus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdTaxInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.Add(Me.NewToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.OpenToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.smnuEdit)
        Me.MenuStrip.Items.Add(Me.smnuSearch)
        Me.MenuStrip.Items.Add(Me.FilterToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.RefreshToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.InputDetailsToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.PrintToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.XToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.StaticiToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.BáoCáoThuếToolStripMenuItem)
        Me.MenuStrip.Items.Add(Me.smnuExportExcel)
        Me.MenuStrip.Items.Add(Me.ExitToolStripMenuItem)
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1100, 24)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'smnuEdit
        '
        Me.smnuEdit.DropDownItems.Add(Me.ChangeDetailToolStripMenuItem)
        Me.smnuEdit.DropDownItems.Add(Me.DelateToolStripMenuItem)
        Me.smnuEdit.DropDownItems.Add(Me.HủyToolStripMenuItem)
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Text = "Edit"
        '
        'ChangeDetailToolStripMenuItem
        '
        Me.ChangeDetailToolStripMenuItem.Name = "ChangeDetailToolStripMenuItem"
        Me.ChangeDetailToolStripMenuItem.Text = "Change Detail"
        '
        'DelateToolStripMenuItem
        '
        Me.DelateToolStripMenuItem.Name = "DelateToolStripMenuItem"
        Me.DelateToolStripMenuItem.Text = "Delete"
        '
        'HủyToolStripMenuItem
        '
        Me.HủyToolStripMenuItem.Name = "HủyToolStripMenuItem"
        Me.HủyToolStripMenuItem.Text = "Hủy"
        '
        'smnuSearch
        '
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Text = "Search"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'InputDetailsToolStripMenuItem
        '
        Me.InputDetailsToolStripMenuItem.Name = "InputDetailsToolStripMenuItem"
        Me.InputDetailsToolStripMenuItem.Text = "Input Details"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.Add(Me.HóaĐơnThườngToolStripMenuItem)
        Me.PrintToolStripMenuItem.DropDownItems.Add(Me.HóaĐơnXuấtKhẩuToolStripMenuItem)
        Me.PrintToolStripMenuItem.DropDownItems.Add(Me.AttachListToolStripMenuItem)
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'HóaĐơnThườngToolStripMenuItem
        '
        Me.HóaĐơnThườngToolStripMenuItem.Name = "HóaĐơnThườngToolStripMenuItem"
        Me.HóaĐơnThườngToolStripMenuItem.Text = "Hóa đơn thường"
        '
        'HóaĐơnXuấtKhẩuToolStripMenuItem
        '
        Me.HóaĐơnXuấtKhẩuToolStripMenuItem.Name = "HóaĐơnXuấtKhẩuToolStripMenuItem"
        Me.HóaĐơnXuấtKhẩuToolStripMenuItem.Text = "Hóa đơn xuất khẩu"
        '
        'AttachListToolStripMenuItem
        '
        Me.AttachListToolStripMenuItem.Name = "AttachListToolStripMenuItem"
        Me.AttachListToolStripMenuItem.Text = "Attach List"
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.DropDownItems.Add(Me.XToolStripMenuItem1)
        Me.XToolStripMenuItem.DropDownItems.Add(Me.XemPhiếuThuToolStripMenuItem)
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Text = "Phiếu thu"
        '
        'XToolStripMenuItem1
        '
        Me.XToolStripMenuItem1.Name = "XToolStripMenuItem1"
        Me.XToolStripMenuItem1.Text = "Lập phiếu thu"
        '
        'XemPhiếuThuToolStripMenuItem
        '
        Me.XemPhiếuThuToolStripMenuItem.Name = "XemPhiếuThuToolStripMenuItem"
        Me.XemPhiếuThuToolStripMenuItem.Text = "Xem phiếu thu"
        '
        'StaticiToolStripMenuItem
        '
        Me.StaticiToolStripMenuItem.Name = "StaticiToolStripMenuItem"
        Me.StaticiToolStripMenuItem.Text = "Statistic"
        '
        'BáoCáoThuếToolStripMenuItem
        '
        Me.BáoCáoThuếToolStripMenuItem.Name = "BáoCáoThuếToolStripMenuItem"
        Me.BáoCáoThuếToolStripMenuItem.Text = "Báo cáo thuế"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'cboFind
        '
        Me.cboFind.Location = New System.Drawing.Point(10, 32)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(120, 21)
        '
        'txtShipper
        '
        Me.txtShipper.Location = New System.Drawing.Point(135, 32)
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.Size = New System.Drawing.Size(250, 20)
        '
        'cmdFind
        '
        Me.cmdFind.Location = New System.Drawing.Point(395, 30)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.Text = "Find"
        '
        'dgdTaxInvoice
        '
        Me.dgdTaxInvoice.Columns.Add(Me.TaxInvoiceID)
        Me.dgdTaxInvoice.Columns.Add(Me.Customer_ID)
        Me.dgdTaxInvoice.Columns.Add(Me.Company)
        Me.dgdTaxInvoice.Columns.Add(Me.thanhtoan)
        Me.dgdTaxInvoice.Columns.Add(Me.chiho)
        Me.dgdTaxInvoice.Columns.Add(Me.Address)
        Me.dgdTaxInvoice.Columns.Add(Me.TaxCode)
        Me.dgdTaxInvoice.Columns.Add(Me.SerialNo)
        Me.dgdTaxInvoice.Columns.Add(Me.InvoiceNo)
        Me.dgdTaxInvoice.Columns.Add(Me.Details)
        Me.dgdTaxInvoice.Columns.Add(Me.Exchange)
        Me.dgdTaxInvoice.Columns.Add(Me.Chungtu)
        Me.dgdTaxInvoice.Columns.Add(Me.RowNo)
        Me.dgdTaxInvoice.Columns.Add(Me.Billnumber)
        Me.dgdTaxInvoice.Columns.Add(Me.vesselvoy)
        Me.dgdTaxInvoice.Columns.Add(Me.dateInvoice)
        Me.dgdTaxInvoice.Columns.Add(Me.MethodPayment)
        Me.dgdTaxInvoice.Columns.Add(Me.VAT)
        Me.dgdTaxInvoice.Columns.Add(Me.VATShow)
        Me.dgdTaxInvoice.Columns.Add(Me.CustomerSign)
        Me.dgdTaxInvoice.Columns.Add(Me.DirectorSign)
        Me.dgdTaxInvoice.Columns.Add(Me.Huy)
        Me.dgdTaxInvoice.Columns.Add(Me.Lydohuy)
        Me.dgdTaxInvoice.Columns.Add(Me.Editable)
        Me.dgdTaxInvoice.Columns.Add(Me.Continued)
        Me.dgdTaxInvoice.Columns.Add(Me.Approve)
        Me.dgdTaxInvoice.Columns.Add(Me.UserId)
        Me.dgdTaxInvoice.Columns.Add(Me.UpdateTime)
        Me.dgdTaxInvoice.Location = New System.Drawing.Point(10, 60)
        Me.dgdTaxInvoice.Name = "dgdTaxInvoice"
        Me.dgdTaxInvoice.AllowUserToAddRows = False
        Me.dgdTaxInvoice.AllowUserToDeleteRows = False
        Me.dgdTaxInvoice.Size = New System.Drawing.Size(1080, 250)
        Me.dgdTaxInvoice.ContextMenuStrip = Me.ContextMenuStrip1
        '
        'TaxInvoiceID
        '
        Me.TaxInvoiceID.HeaderText = "Tax Invoice ID"
        Me.TaxInvoiceID.DataPropertyName = "TaxInvoiceID"
        Me.TaxInvoiceID.Name = "TaxInvoiceID"
        '
        'Customer_ID
        '
        Me.Customer_ID.HeaderText = "Customer ID"
        Me.Customer_ID.DataPropertyName = "Customer_ID"
        Me.Customer_ID.Name = "Customer_ID"
        '
        'Company
        '
        Me.Company.HeaderText = "Company"
        Me.Company.DataPropertyName = "Company"
        Me.Company.Name = "Company"
        '
        'thanhtoan
        '
        Me.thanhtoan.HeaderText = "Thanhtoan"
        Me.thanhtoan.DataPropertyName = "thanhtoan"
        Me.thanhtoan.Name = "thanhtoan"
        '
        'chiho
        '
        Me.chiho.HeaderText = "Chiho"
        Me.chiho.DataPropertyName = "chiho"
        Me.chiho.Name = "chiho"
        '
        'Address
        '
        Me.Address.HeaderText = "Address"
        Me.Address.DataPropertyName = "Address"
        Me.Address.Name = "Address"
        '
        'TaxCode
        '
        Me.TaxCode.HeaderText = "Tax Code"
        Me.TaxCode.DataPropertyName = "TaxCode"
        Me.TaxCode.Name = "TaxCode"
        '
        'SerialNo
        '
        Me.SerialNo.HeaderText = "Serial No"
        Me.SerialNo.DataPropertyName = "SerialNo"
        Me.SerialNo.Name = "SerialNo"
        '
        'InvoiceNo
        '
        Me.InvoiceNo.HeaderText = "Invoice No"
        Me.InvoiceNo.DataPropertyName = "InvoiceNo"
        Me.InvoiceNo.Name = "InvoiceNo"
        '
        'Details
        '
        Me.Details.HeaderText = "Details"
        Me.Details.DataPropertyName = "Details"
        Me.Details.Name = "details"
        '
        'Exchange
        '
        Me.Exchange.HeaderText = "Exchange"
        Me.Exchange.DataPropertyName = "Exchange"
        Me.Exchange.Name = "Exchange"
        '
        'Chungtu
        '
        Me.Chungtu.HeaderText = "Chungtu"
        Me.Chungtu.DataPropertyName = "Chungtu"
        Me.Chungtu.Name = "Chungtu"
        '
        'RowNo
        '
        Me.RowNo.HeaderText = "Row No"
        Me.RowNo.DataPropertyName = "RowNo"
        Me.RowNo.Name = "RowNo"
        '
        'Billnumber
        '
        Me.Billnumber.HeaderText = "Billnumber"
        Me.Billnumber.DataPropertyName = "Billnumber"
        Me.Billnumber.Name = "Billnumber"
        '
        'vesselvoy
        '
        Me.vesselvoy.HeaderText = "Vesselvoy"
        Me.vesselvoy.DataPropertyName = "vesselvoy"
        Me.vesselvoy.Name = "vesselvoy"
        '
        'dateInvoice
        '
        Me.dateInvoice.HeaderText = "Date Invoice"
        Me.dateInvoice.DataPropertyName = "dateInvoice"
        Me.dateInvoice.Name = "dateInvoice"
        '
        'MethodPayment
        '
        Me.MethodPayment.HeaderText = "Method Payment"
        Me.MethodPayment.DataPropertyName = "MethodPayment"
        Me.MethodPayment.Name = "MethodPayment"
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.DataPropertyName = "VAT"
        Me.VAT.Name = "VAT"
        '
        'VATShow
        '
        Me.VATShow.HeaderText = "VAT Show"
        Me.VATShow.DataPropertyName = "VATShow"
        Me.VATShow.Name = "VATShow"
        '
        'CustomerSign
        '
        Me.CustomerSign.HeaderText = "Customer Sign"
        Me.CustomerSign.DataPropertyName = "CustomerSign"
        Me.CustomerSign.Name = "CustomerSign"
        '
        'DirectorSign
        '
        Me.DirectorSign.HeaderText = "Director Sign"
        Me.DirectorSign.DataPropertyName = "DirectorSign"
        Me.DirectorSign.Name = "DirectorSign"
        '
        'Huy
        '
        Me.Huy.HeaderText = "Huy"
        Me.Huy.DataPropertyName = "Huy"
        Me.Huy.Name = "huy"
        '
        'Lydohuy
        '
        Me.Lydohuy.HeaderText = "Lydohuy"
        Me.Lydohuy.DataPropertyName = "Lydohuy"
        Me.Lydohuy.Name = "Lydohuy"
        '
        'Editable
        '
        Me.Editable.HeaderText = "Editable"
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.Name = "Editable"
        '
        'Continued
        '
        Me.Continued.HeaderText = "Continued"
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.Name = "Continued"
        '
        'Approve
        '
        Me.Approve.HeaderText = "Approve"
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.Name = "Approve"
        '
        'UserId
        '
        Me.UserId.HeaderText = "User Id"
        Me.UserId.DataPropertyName = "UserId"
        Me.UserId.Name = "UserId"
        '
        'UpdateTime
        '
        Me.UpdateTime.HeaderText = "Update Time"
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        Me.UpdateTime.Name = "UpdateTime"
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblCode)
        Me.fraUpdate.Controls.Add(Me.txtSerialNO)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.txtInvoiceNo)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.dtpDate)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.cboCustomer)
        Me.fraUpdate.Controls.Add(Me.lbltax)
        Me.fraUpdate.Controls.Add(Me.txtTax)
        Me.fraUpdate.Controls.Add(Me.lblEmail)
        Me.fraUpdate.Controls.Add(Me.txtAddress)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.cbomethodpayment)
        Me.fraUpdate.Controls.Add(Me.Label15)
        Me.fraUpdate.Controls.Add(Me.txtVAT)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.txtVATShow)
        Me.fraUpdate.Controls.Add(Me.Label19)
        Me.fraUpdate.Controls.Add(Me.txtChungtu)
        Me.fraUpdate.Controls.Add(Me.Label22)
        Me.fraUpdate.Controls.Add(Me.txtExchange)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.txtvesselvoy)
        Me.fraUpdate.Controls.Add(Me.lblPersonInCharge)
        Me.fraUpdate.Controls.Add(Me.txtCusSign)
        Me.fraUpdate.Controls.Add(Me.txtDirSign)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.cbobillnumber)
        Me.fraUpdate.Controls.Add(Me.txttimBill)
        Me.fraUpdate.Controls.Add(Me.Button8)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.cboCus)
        Me.fraUpdate.Controls.Add(Me.chkLogistics)
        Me.fraUpdate.Controls.Add(Me.Button2)
        Me.fraUpdate.Controls.Add(Me.Button1)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.Label10)
        Me.fraUpdate.Controls.Add(Me.cboINT_ID)
        Me.fraUpdate.Controls.Add(Me.Label12)
        Me.fraUpdate.Controls.Add(Me.cboDEP_CDE)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.cboVender_ID)
        Me.fraUpdate.Controls.Add(Me.Label13)
        Me.fraUpdate.Controls.Add(Me.cboXSITC)
        Me.fraUpdate.Controls.Add(Me.Label14)
        Me.fraUpdate.Controls.Add(Me.cboDMBTR)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.cboFre_CDE)
        Me.fraUpdate.Controls.Add(Me.Label18)
        Me.fraUpdate.Controls.Add(Me.cboCar_BL_CDE)
        Me.fraUpdate.Controls.Add(Me.Label21)
        Me.fraUpdate.Controls.Add(Me.cboBL_CDE)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.cboIE_flag)
        Me.fraUpdate.Controls.Add(Me.Label26)
        Me.fraUpdate.Controls.Add(Me.cboBus_CodeA)
        Me.fraUpdate.Controls.Add(Me.Label27)
        Me.fraUpdate.Controls.Add(Me.cboBus_type)
        Me.fraUpdate.Controls.Add(Me.Label28)
        Me.fraUpdate.Controls.Add(Me.cboIM_cmpcde)
        Me.fraUpdate.Controls.Add(Me.Label29)
        Me.fraUpdate.Controls.Add(Me.cboBus_Date)
        Me.fraUpdate.Controls.Add(Me.Label30)
        Me.fraUpdate.Controls.Add(Me.cboReg_CDE)
        Me.fraUpdate.Controls.Add(Me.Label31)
        Me.fraUpdate.Controls.Add(Me.cboBus_CodeB)
        Me.fraUpdate.Controls.Add(Me.Label32)
        Me.fraUpdate.Controls.Add(Me.cboDMBtr1)
        Me.fraUpdate.Controls.Add(Me.Label33)
        Me.fraUpdate.Controls.Add(Me.cboPort_cde)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.cbobus_Place)
        Me.fraUpdate.Controls.Add(Me.dgdCus)
        Me.fraUpdate.Location = New System.Drawing.Point(10, 315)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(1280, 554)
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(10, 23)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(95, 13)
        Me.lblCode.Text = "Serial No :"
        '
        'txtSerialNO
        '
        Me.txtSerialNO.Location = New System.Drawing.Point(110, 20)
        Me.txtSerialNO.Name = "txtSerialNO"
        Me.txtSerialNO.Size = New System.Drawing.Size(160, 21)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.Text = "Invoice No :"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(110, 46)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(160, 20)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.Text = "Date :"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(110, 72)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(110, 20)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.Text = "Customer :"
        '
        'cboCustomer
        '
        Me.cboCustomer.Location = New System.Drawing.Point(110, 98)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(160, 21)
        '
        'lbltax
        '
        Me.lbltax.Location = New System.Drawing.Point(10, 127)
        Me.lbltax.Name = "lbltax"
        Me.lbltax.Size = New System.Drawing.Size(95, 13)
        Me.lbltax.Text = "Tax code :"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(110, 124)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(160, 20)
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(10, 153)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(95, 13)
        Me.lblEmail.Text = "Address :"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(110, 150)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(160, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.Text = "Payment :"
        '
        'cbomethodpayment
        '
        Me.cbomethodpayment.Location = New System.Drawing.Point(110, 176)
        Me.cbomethodpayment.Name = "cbomethodpayment"
        Me.cbomethodpayment.Size = New System.Drawing.Size(160, 21)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 205)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 13)
        Me.Label15.Text = "VAT :"
        '
        'txtVAT
        '
        Me.txtVAT.Location = New System.Drawing.Point(110, 202)
        Me.txtVAT.Name = "txtVAT"
        Me.txtVAT.Size = New System.Drawing.Size(160, 20)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 231)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 13)
        Me.Label17.Text = "VAT Show :"
        '
        'txtVATShow
        '
        Me.txtVATShow.Location = New System.Drawing.Point(110, 228)
        Me.txtVATShow.Name = "txtVATShow"
        Me.txtVATShow.Size = New System.Drawing.Size(160, 20)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 257)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 13)
        Me.Label19.Text = "Chungtu :"
        '
        'txtChungtu
        '
        Me.txtChungtu.Location = New System.Drawing.Point(110, 254)
        Me.txtChungtu.Name = "txtChungtu"
        Me.txtChungtu.Size = New System.Drawing.Size(160, 20)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 283)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 13)
        Me.Label22.Text = "Exchange :"
        '
        'txtExchange
        '
        Me.txtExchange.Location = New System.Drawing.Point(110, 280)
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.Size = New System.Drawing.Size(160, 20)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 309)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.Text = "Txtvesselvoy :"
        '
        'txtvesselvoy
        '
        Me.txtvesselvoy.Location = New System.Drawing.Point(110, 306)
        Me.txtvesselvoy.Name = "txtvesselvoy"
        Me.txtvesselvoy.Size = New System.Drawing.Size(160, 20)
        '
        'lblPersonInCharge
        '
        Me.lblPersonInCharge.Location = New System.Drawing.Point(10, 335)
        Me.lblPersonInCharge.Name = "lblPersonInCharge"
        Me.lblPersonInCharge.Size = New System.Drawing.Size(95, 13)
        Me.lblPersonInCharge.Text = "Signers :"
        '
        'txtCusSign
        '
        Me.txtCusSign.Location = New System.Drawing.Point(110, 332)
        Me.txtCusSign.Name = "txtCusSign"
        Me.txtCusSign.Size = New System.Drawing.Size(160, 20)
        '
        'txtDirSign
        '
        Me.txtDirSign.Location = New System.Drawing.Point(285, 20)
        Me.txtDirSign.Name = "txtDirSign"
        Me.txtDirSign.Size = New System.Drawing.Size(160, 20)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioIn)
        Me.GroupBox1.Controls.Add(Me.radioOut)
        Me.GroupBox1.Controls.Add(Me.RadioOther)
        Me.GroupBox1.Location = New System.Drawing.Point(460, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 105)
        Me.GroupBox1.Text = "Bill"
        '
        'RadioIn
        '
        Me.RadioIn.Location = New System.Drawing.Point(10, 20)
        Me.RadioIn.Name = "RadioIn"
        Me.RadioIn.Size = New System.Drawing.Size(110, 17)
        Me.RadioIn.Text = "Inbound"
        '
        'radioOut
        '
        Me.radioOut.Location = New System.Drawing.Point(10, 46)
        Me.radioOut.Name = "radioOut"
        Me.radioOut.Size = New System.Drawing.Size(110, 17)
        Me.radioOut.Text = "Outbound"
        '
        'RadioOther
        '
        Me.RadioOther.Location = New System.Drawing.Point(10, 72)
        Me.RadioOther.Name = "RadioOther"
        Me.RadioOther.Size = New System.Drawing.Size(110, 17)
        Me.RadioOther.Text = "Other"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(460, 134)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 13)
        Me.Label20.Text = "Bill number :"
        '
        'cbobillnumber
        '
        Me.cbobillnumber.Location = New System.Drawing.Point(560, 131)
        Me.cbobillnumber.Name = "cbobillnumber"
        Me.cbobillnumber.Size = New System.Drawing.Size(160, 21)
        '
        'txttimBill
        '
        Me.txttimBill.Location = New System.Drawing.Point(460, 157)
        Me.txttimBill.Name = "txttimBill"
        Me.txttimBill.Size = New System.Drawing.Size(160, 20)
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(460, 183)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.Text = "Find"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(460, 215)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.Text = "Customer :"
        '
        'cboCus
        '
        Me.cboCus.Location = New System.Drawing.Point(560, 212)
        Me.cboCus.Name = "cboCus"
        Me.cboCus.Size = New System.Drawing.Size(160, 21)
        '
        'chkLogistics
        '
        Me.chkLogistics.Location = New System.Drawing.Point(460, 238)
        Me.chkLogistics.Name = "chkLogistics"
        Me.chkLogistics.Size = New System.Drawing.Size(110, 17)
        Me.chkLogistics.Text = "Logistics"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(460, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "Load"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(460, 293)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "Apply"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(460, 322)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(460, 351)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.Text = "Cancel"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(735, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.Text = "INT ID :"
        '
        'cboINT_ID
        '
        Me.cboINT_ID.Location = New System.Drawing.Point(835, 20)
        Me.cboINT_ID.Name = "cboINT_ID"
        Me.cboINT_ID.Size = New System.Drawing.Size(160, 21)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(735, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.Text = "DEP CDE :"
        '
        'cboDEP_CDE
        '
        Me.cboDEP_CDE.Location = New System.Drawing.Point(835, 46)
        Me.cboDEP_CDE.Name = "cboDEP_CDE"
        Me.cboDEP_CDE.Size = New System.Drawing.Size(160, 21)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(735, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.Text = "Vender ID :"
        '
        'cboVender_ID
        '
        Me.cboVender_ID.Location = New System.Drawing.Point(835, 72)
        Me.cboVender_ID.Name = "cboVender_ID"
        Me.cboVender_ID.Size = New System.Drawing.Size(160, 21)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(735, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.Text = "XSITC :"
        '
        'cboXSITC
        '
        Me.cboXSITC.Location = New System.Drawing.Point(835, 98)
        Me.cboXSITC.Name = "cboXSITC"
        Me.cboXSITC.Size = New System.Drawing.Size(160, 21)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(735, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 13)
        Me.Label14.Text = "DMBTR :"
        '
        'cboDMBTR
        '
        Me.cboDMBTR.Location = New System.Drawing.Point(835, 124)
        Me.cboDMBTR.Name = "cboDMBTR"
        Me.cboDMBTR.Size = New System.Drawing.Size(160, 21)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(735, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.Text = "Fre CDE :"
        '
        'cboFre_CDE
        '
        Me.cboFre_CDE.Location = New System.Drawing.Point(835, 150)
        Me.cboFre_CDE.Name = "cboFre_CDE"
        Me.cboFre_CDE.Size = New System.Drawing.Size(160, 21)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(735, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.Text = "Car BL CDE :"
        '
        'cboCar_BL_CDE
        '
        Me.cboCar_BL_CDE.Location = New System.Drawing.Point(835, 176)
        Me.cboCar_BL_CDE.Name = "cboCar_BL_CDE"
        Me.cboCar_BL_CDE.Size = New System.Drawing.Size(160, 21)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(735, 205)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 13)
        Me.Label21.Text = "BL CDE :"
        '
        'cboBL_CDE
        '
        Me.cboBL_CDE.Location = New System.Drawing.Point(835, 202)
        Me.cboBL_CDE.Name = "cboBL_CDE"
        Me.cboBL_CDE.Size = New System.Drawing.Size(160, 21)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(735, 231)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 13)
        Me.Label25.Text = "IE flag :"
        '
        'cboIE_flag
        '
        Me.cboIE_flag.Location = New System.Drawing.Point(835, 228)
        Me.cboIE_flag.Name = "cboIE_flag"
        Me.cboIE_flag.Size = New System.Drawing.Size(160, 21)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(735, 257)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 13)
        Me.Label26.Text = "Bus Code A :"
        '
        'cboBus_CodeA
        '
        Me.cboBus_CodeA.Location = New System.Drawing.Point(835, 254)
        Me.cboBus_CodeA.Name = "cboBus_CodeA"
        Me.cboBus_CodeA.Size = New System.Drawing.Size(160, 21)
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(735, 283)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 13)
        Me.Label27.Text = "Bus type :"
        '
        'cboBus_type
        '
        Me.cboBus_type.Location = New System.Drawing.Point(835, 280)
        Me.cboBus_type.Name = "cboBus_type"
        Me.cboBus_type.Size = New System.Drawing.Size(160, 21)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(735, 309)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(95, 13)
        Me.Label28.Text = "IM cmpcde :"
        '
        'cboIM_cmpcde
        '
        Me.cboIM_cmpcde.Location = New System.Drawing.Point(835, 306)
        Me.cboIM_cmpcde.Name = "cboIM_cmpcde"
        Me.cboIM_cmpcde.Size = New System.Drawing.Size(160, 21)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(735, 335)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(95, 13)
        Me.Label29.Text = "Bus Date :"
        '
        'cboBus_Date
        '
        Me.cboBus_Date.Location = New System.Drawing.Point(835, 332)
        Me.cboBus_Date.Name = "cboBus_Date"
        Me.cboBus_Date.Size = New System.Drawing.Size(160, 21)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(1010, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.Text = "Reg CDE :"
        '
        'cboReg_CDE
        '
        Me.cboReg_CDE.Location = New System.Drawing.Point(1110, 20)
        Me.cboReg_CDE.Name = "cboReg_CDE"
        Me.cboReg_CDE.Size = New System.Drawing.Size(160, 21)
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(1010, 49)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 13)
        Me.Label31.Text = "Bus Code B :"
        '
        'cboBus_CodeB
        '
        Me.cboBus_CodeB.Location = New System.Drawing.Point(1110, 46)
        Me.cboBus_CodeB.Name = "cboBus_CodeB"
        Me.cboBus_CodeB.Size = New System.Drawing.Size(160, 21)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(1010, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 13)
        Me.Label32.Text = "DM Btr 1 :"
        '
        'cboDMBtr1
        '
        Me.cboDMBtr1.Location = New System.Drawing.Point(1110, 72)
        Me.cboDMBtr1.Name = "cboDMBtr1"
        Me.cboDMBtr1.Size = New System.Drawing.Size(160, 21)
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(1010, 101)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(95, 13)
        Me.Label33.Text = "Port cde :"
        '
        'cboPort_cde
        '
        Me.cboPort_cde.Location = New System.Drawing.Point(1110, 98)
        Me.cboPort_cde.Name = "cboPort_cde"
        Me.cboPort_cde.Size = New System.Drawing.Size(160, 21)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(1010, 127)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(95, 13)
        Me.Label34.Text = "Cbobus Place :"
        '
        'cbobus_Place
        '
        Me.cbobus_Place.Location = New System.Drawing.Point(1110, 124)
        Me.cbobus_Place.Name = "cbobus_Place"
        Me.cbobus_Place.Size = New System.Drawing.Size(160, 21)
        '
        'dgdCus
        '
        Me.dgdCus.Columns.Add(Me.CheckPrint)
        Me.dgdCus.Columns.Add(Me.PayCheckDebit)
        Me.dgdCus.Columns.Add(Me.blib_id)
        Me.dgdCus.Columns.Add(Me.freightID)
        Me.dgdCus.Columns.Add(Me.CustomerIDdebit)
        Me.dgdCus.Columns.Add(Me.HBL)
        Me.dgdCus.Columns.Add(Me.Customer)
        Me.dgdCus.Columns.Add(Me.Itemsdebit)
        Me.dgdCus.Columns.Add(Me.CONTAINER_TYPEdebit)
        Me.dgdCus.Columns.Add(Me.soluong)
        Me.dgdCus.Columns.Add(Me.unitprice)
        Me.dgdCus.Columns.Add(Me.thanhtien)
        Me.dgdCus.Columns.Add(Me.thue)
        Me.dgdCus.Columns.Add(Me.tienthue)
        Me.dgdCus.Columns.Add(Me.tong)
        Me.dgdCus.Columns.Add(Me.Notedebit)
        Me.dgdCus.Location = New System.Drawing.Point(10, 384)
        Me.dgdCus.Name = "dgdCus"
        Me.dgdCus.AllowUserToAddRows = False
        Me.dgdCus.AllowUserToDeleteRows = False
        Me.dgdCus.Size = New System.Drawing.Size(1260, 150)
        '
        'CheckPrint
        '
        Me.CheckPrint.HeaderText = "Check Print"
        Me.CheckPrint.Name = "CheckPrint"
        '
        'PayCheckDebit
        '
        Me.PayCheckDebit.HeaderText = "Pay Check Debit"
        Me.PayCheckDebit.Name = "PayCheckDebit"
        '
        'blib_id
        '
        Me.blib_id.HeaderText = "Blib id"
        Me.blib_id.Name = "blib_id"
        '
        'freightID
        '
        Me.freightID.HeaderText = "Freight ID"
        Me.freightID.Name = "freightID"
        '
        'CustomerIDdebit
        '
        Me.CustomerIDdebit.HeaderText = "Customer I Ddebit"
        Me.CustomerIDdebit.Name = "CustomerIDdebit"
        '
        'HBL
        '
        Me.HBL.HeaderText = "HBL"
        Me.HBL.Name = "HBL"
        '
        'Customer
        '
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        '
        'Itemsdebit
        '
        Me.Itemsdebit.HeaderText = "Itemsdebit"
        Me.Itemsdebit.Name = "Itemsdebit"
        '
        'CONTAINER_TYPEdebit
        '
        Me.CONTAINER_TYPEdebit.HeaderText = "CONTAINER TYP Edebit"
        Me.CONTAINER_TYPEdebit.Name = "CONTAINER_TYPEdebit"
        '
        'soluong
        '
        Me.soluong.HeaderText = "Soluong"
        Me.soluong.Name = "soluong"
        '
        'unitprice
        '
        Me.unitprice.HeaderText = "Unitprice"
        Me.unitprice.Name = "unitprice"
        '
        'thanhtien
        '
        Me.thanhtien.HeaderText = "Thanhtien"
        Me.thanhtien.Name = "thanhtien"
        '
        'thue
        '
        Me.thue.HeaderText = "Thue"
        Me.thue.Name = "thue"
        '
        'tienthue
        '
        Me.tienthue.HeaderText = "Tienthue"
        Me.tienthue.Name = "tienthue"
        '
        'tong
        '
        Me.tong.HeaderText = "Tong"
        Me.tong.Name = "tong"
        '
        'Notedebit
        '
        Me.Notedebit.HeaderText = "Notedebit"
        Me.Notedebit.Name = "Notedebit"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtLydohuy)
        Me.GroupBox4.Controls.Add(Me.chkHuy)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Location = New System.Drawing.Point(300, 150)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(345, 105)
        Me.GroupBox4.Text = "Hủy hóa đơn"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 13)
        Me.Label23.Text = "Lý do hủy :"
        '
        'txtLydohuy
        '
        Me.txtLydohuy.Location = New System.Drawing.Point(85, 20)
        Me.txtLydohuy.Name = "txtLydohuy"
        Me.txtLydohuy.Size = New System.Drawing.Size(160, 20)
        '
        'chkHuy
        '
        Me.chkHuy.Location = New System.Drawing.Point(10, 46)
        Me.chkHuy.Name = "chkHuy"
        Me.chkHuy.Size = New System.Drawing.Size(140, 17)
        Me.chkHuy.Text = "Hủy"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 13)
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(260, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.Text = "OK"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(260, 49)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.Text = "Cancel"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.dtpfrom)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.dtpto)
        Me.GroupBox3.Controls.Add(Me.chkpay)
        Me.GroupBox3.Controls.Add(Me.chkchiho)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.dgdCus1)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 315)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(620, 307)
        Me.GroupBox3.Text = "Debit"
        Me.GroupBox3.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.Text = "From :"
        '
        'dtpfrom
        '
        Me.dtpfrom.Location = New System.Drawing.Point(75, 46)
        Me.dtpfrom.Name = "dtpfrom"
        Me.dtpfrom.Size = New System.Drawing.Size(110, 20)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.Text = "To :"
        '
        'dtpto
        '
        Me.dtpto.Location = New System.Drawing.Point(75, 72)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(110, 20)
        '
        'chkpay
        '
        Me.chkpay.Location = New System.Drawing.Point(10, 98)
        Me.chkpay.Name = "chkpay"
        Me.chkpay.Size = New System.Drawing.Size(140, 17)
        Me.chkpay.Text = "Paid"
        '
        'chkchiho
        '
        Me.chkchiho.Location = New System.Drawing.Point(200, 20)
        Me.chkchiho.Name = "chkchiho"
        Me.chkchiho.Size = New System.Drawing.Size(140, 17)
        Me.chkchiho.Text = "Chi hộ"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(200, 46)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.Text = "Load"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(200, 75)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.Text = "Apply"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(200, 104)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.Text = "Close"
        '
        'dgdCus1
        '
        Me.dgdCus1.Columns.Add(Me.sohoadon)
        Me.dgdCus1.Columns.Add(Me.CheckPrint1)
        Me.dgdCus1.Columns.Add(Me.PayCheckDebit1)
        Me.dgdCus1.Columns.Add(Me.blib_id1)
        Me.dgdCus1.Columns.Add(Me.freightID1)
        Me.dgdCus1.Columns.Add(Me.CustomerIDdebit1)
        Me.dgdCus1.Columns.Add(Me.HBL1)
        Me.dgdCus1.Columns.Add(Me.ETAETD1)
        Me.dgdCus1.Columns.Add(Me.Customer1)
        Me.dgdCus1.Columns.Add(Me.Itemsdebit1)
        Me.dgdCus1.Columns.Add(Me.CONTAINER_TYPEdebit1)
        Me.dgdCus1.Columns.Add(Me.soluong1)
        Me.dgdCus1.Columns.Add(Me.unitprice1)
        Me.dgdCus1.Columns.Add(Me.thanhtien1)
        Me.dgdCus1.Columns.Add(Me.thue1)
        Me.dgdCus1.Columns.Add(Me.tienthue1)
        Me.dgdCus1.Columns.Add(Me.tong1)
        Me.dgdCus1.Columns.Add(Me.Notedebit1)
        Me.dgdCus1.Location = New System.Drawing.Point(10, 137)
        Me.dgdCus1.Name = "dgdCus1"
        Me.dgdCus1.AllowUserToAddRows = False
        Me.dgdCus1.AllowUserToDeleteRows = False
        Me.dgdCus1.Size = New System.Drawing.Size(600, 150)
        '
        'sohoadon
        '
        Me.sohoadon.HeaderText = "Sohoadon"
        Me.sohoadon.Name = "sohoadon"
        '
        'CheckPrint1
        '
        Me.CheckPrint1.HeaderText = "Check Print 1"
        Me.CheckPrint1.Name = "CheckPrint1"
        '
        'PayCheckDebit1
        '
        Me.PayCheckDebit1.HeaderText = "Pay Check Debit 1"
        Me.PayCheckDebit1.Name = "PayCheckDebit1"
        '
        'blib_id1
        '
        Me.blib_id1.HeaderText = "Blib id 1"
        Me.blib_id1.Name = "blib_id1"
        '
        'freightID1
        '
        Me.freightID1.HeaderText = "Freight ID 1"
        Me.freightID1.Name = "freightID1"
        '
        'CustomerIDdebit1
        '
        Me.CustomerIDdebit1.HeaderText = "Customer I Ddebit 1"
        Me.CustomerIDdebit1.Name = "CustomerIDdebit1"
        '
        'HBL1
        '
        Me.HBL1.HeaderText = "HBL 1"
        Me.HBL1.Name = "HBL1"
        '
        'ETAETD1
        '
        Me.ETAETD1.HeaderText = "ETAETD 1"
        Me.ETAETD1.Name = "ETAETD1"
        '
        'Customer1
        '
        Me.Customer1.HeaderText = "Customer 1"
        Me.Customer1.Name = "Customer1"
        '
        'Itemsdebit1
        '
        Me.Itemsdebit1.HeaderText = "Itemsdebit 1"
        Me.Itemsdebit1.Name = "Itemsdebit1"
        '
        'CONTAINER_TYPEdebit1
        '
        Me.CONTAINER_TYPEdebit1.HeaderText = "CONTAINER TYP Edebit 1"
        Me.CONTAINER_TYPEdebit1.Name = "CONTAINER_TYPEdebit1"
        '
        'soluong1
        '
        Me.soluong1.HeaderText = "Soluong 1"
        Me.soluong1.Name = "soluong1"
        '
        'unitprice1
        '
        Me.unitprice1.HeaderText = "Unitprice 1"
        Me.unitprice1.Name = "unitprice1"
        '
        'thanhtien1
        '
        Me.thanhtien1.HeaderText = "Thanhtien 1"
        Me.thanhtien1.Name = "thanhtien1"
        '
        'thue1
        '
        Me.thue1.HeaderText = "Thue 1"
        Me.thue1.Name = "thue1"
        '
        'tienthue1
        '
        Me.tienthue1.HeaderText = "Tienthue 1"
        Me.tienthue1.Name = "tienthue1"
        '
        'tong1
        '
        Me.tong1.HeaderText = "Tong 1"
        Me.tong1.Name = "tong1"
        '
        'Notedebit1
        '
        Me.Notedebit1.HeaderText = "Notedebit 1"
        Me.Notedebit1.Name = "Notedebit1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.Add(Me.ViewHistoryToolStripMenuItem)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ViewHistoryToolStripMenuItem
        '
        Me.ViewHistoryToolStripMenuItem.Name = "ViewHistoryToolStripMenuItem"
        Me.ViewHistoryToolStripMenuItem.Text = "View History"
        '
        'frmTaxInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 860)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdTaxInvoice)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtShipper)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmTaxInvoice"
        Me.Text = "Tax Invoice"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgdCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdCus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdTaxInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class

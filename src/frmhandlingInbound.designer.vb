Partial Class frmhandlingInbound
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhandlingInbound))
        Me.dgdPort = New System.Windows.Forms.DataGridView()
        Me.handlinginboundID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blib_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BLib_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ngay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.agencyname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charge_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Checkprint = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PriceDebitTruocThue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxPriceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.priceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceCreditTruocthue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxPriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarksCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkthanhtoan = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ngaythanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chungtuthanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Soptpc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.userid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.updatetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboFind = New System.Windows.Forms.ComboBox()
        Me.fraUpdate = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtngay = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPriceCreditTruocThue = New System.Windows.Forms.TextBox()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTaxPriceCredit = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtPriceDebitTruocthue = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtTaxPricedebit = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtremarksCredit = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdAuto = New System.Windows.Forms.Button()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.dgdview = New System.Windows.Forms.DataGridView()
        Me.chkprint = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSoPTPC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDoc = New System.Windows.Forms.TextBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.chkPayment = New System.Windows.Forms.CheckBox()
        Me.txtAgencyfromBill = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtpricecredit = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbocharge = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbocurr = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboagencyname = New System.Windows.Forms.ComboBox()
        Me.cbobillmaster = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnudelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.GroupBoxInDebit = New System.Windows.Forms.GroupBox()
        Me.cmdExitDebit = New System.Windows.Forms.Button()
        Me.cboCustomerIn = New System.Windows.Forms.ComboBox()
        Me.cmdInDebit = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBillNoIn = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBoxInCredit = New System.Windows.Forms.GroupBox()
        Me.cmdExitCredit = New System.Windows.Forms.Button()
        Me.cboCustomerInCredit = New System.Windows.Forms.ComboBox()
        Me.cmdInCredit = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtBillNoInCredit = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dgdNumber = New System.Windows.Forms.DataGridView()
        Me.so = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.GroupBoxInDebit.SuspendLayout()
        Me.GroupBoxInCredit.SuspendLayout()
        CType(Me.dgdNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.handlinginboundID, Me.blib_id, Me.BLib_No, Me.HBL, Me.No, Me.Ngay, Me.Ref, Me.agencyname, Me.Charge_Code, Me.quantity, Me.Unit, Me.Checkprint, Me.PriceDebitTruocThue, Me.TaxPriceDebit, Me.priceDebit, Me.PriceCreditTruocthue, Me.TaxPriceCredit, Me.PriceCredit, Me.tax, Me.Remarks, Me.RemarksCredit, Me.Currency, Me.checkthanhtoan, Me.ngaythanhtoan, Me.chungtuthanhtoan, Me.Soptpc, Me.editable, Me.continued, Me.approve, Me.userid, Me.updatetime})
        Me.dgdPort.Location = New System.Drawing.Point(176, 37)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(835, 90)
        Me.dgdPort.TabIndex = 40
        '
        'handlinginboundID
        '
        Me.handlinginboundID.DataPropertyName = "handlinginboundID"
        Me.handlinginboundID.HeaderText = "handlinginboundID"
        Me.handlinginboundID.Name = "handlinginboundID"
        Me.handlinginboundID.Visible = False
        '
        'blib_id
        '
        Me.blib_id.DataPropertyName = "blib_id"
        Me.blib_id.HeaderText = "blib_id"
        Me.blib_id.Name = "blib_id"
        Me.blib_id.Visible = False
        '
        'BLib_No
        '
        Me.BLib_No.DataPropertyName = "blib_no"
        Me.BLib_No.HeaderText = "File No."
        Me.BLib_No.Name = "BLib_No"
        '
        'HBL
        '
        Me.HBL.DataPropertyName = "HBL"
        Me.HBL.HeaderText = "HBL/HAWB"
        Me.HBL.Name = "HBL"
        '
        'No
        '
        Me.No.DataPropertyName = "no"
        Me.No.HeaderText = "No"
        Me.No.Name = "No"
        '
        'Ngay
        '
        Me.Ngay.DataPropertyName = "ngay"
        Me.Ngay.HeaderText = "Date"
        Me.Ngay.Name = "Ngay"
        '
        'Ref
        '
        Me.Ref.DataPropertyName = "ref"
        Me.Ref.HeaderText = "Ref. No."
        Me.Ref.Name = "Ref"
        '
        'agencyname
        '
        Me.agencyname.DataPropertyName = "Agencyname"
        Me.agencyname.HeaderText = "Agency/Cus/Carrier name"
        Me.agencyname.Name = "agencyname"
        '
        'Charge_Code
        '
        Me.Charge_Code.DataPropertyName = "Charge_code"
        Me.Charge_Code.HeaderText = "Charge_Code"
        Me.Charge_Code.Name = "Charge_Code"
        '
        'quantity
        '
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.HeaderText = "Quantity"
        Me.quantity.Name = "quantity"
        '
        'Unit
        '
        Me.Unit.DataPropertyName = "unit"
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        '
        'Checkprint
        '
        Me.Checkprint.DataPropertyName = "checkprint"
        Me.Checkprint.HeaderText = "Check print"
        Me.Checkprint.Name = "Checkprint"
        Me.Checkprint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Checkprint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PriceDebitTruocThue
        '
        Me.PriceDebitTruocThue.DataPropertyName = "PriceDebitTruocThue"
        Me.PriceDebitTruocThue.HeaderText = "Price Debit (Trước thuế)"
        Me.PriceDebitTruocThue.Name = "PriceDebitTruocThue"
        '
        'TaxPriceDebit
        '
        Me.TaxPriceDebit.DataPropertyName = "TaxPriceDebit"
        Me.TaxPriceDebit.HeaderText = "Tax (Price Debit)"
        Me.TaxPriceDebit.Name = "TaxPriceDebit"
        '
        'priceDebit
        '
        Me.priceDebit.DataPropertyName = "priceDebit"
        Me.priceDebit.HeaderText = "Price (Debit)"
        Me.priceDebit.Name = "priceDebit"
        '
        'PriceCreditTruocthue
        '
        Me.PriceCreditTruocthue.DataPropertyName = "PriceCreditTruocthue"
        Me.PriceCreditTruocthue.HeaderText = "Price Credit (Trước thuế)"
        Me.PriceCreditTruocthue.Name = "PriceCreditTruocthue"
        '
        'TaxPriceCredit
        '
        Me.TaxPriceCredit.DataPropertyName = "TaxPriceCredit"
        Me.TaxPriceCredit.HeaderText = "Tax (Credit)"
        Me.TaxPriceCredit.Name = "TaxPriceCredit"
        '
        'PriceCredit
        '
        Me.PriceCredit.DataPropertyName = "pricecredit"
        Me.PriceCredit.HeaderText = "Price (Credit)"
        Me.PriceCredit.Name = "PriceCredit"
        '
        'tax
        '
        Me.tax.DataPropertyName = "Tax"
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        Me.tax.Visible = False
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'RemarksCredit
        '
        Me.RemarksCredit.DataPropertyName = "RemarksCredit"
        Me.RemarksCredit.HeaderText = "Remarks Credit"
        Me.RemarksCredit.Name = "RemarksCredit"
        '
        'Currency
        '
        Me.Currency.DataPropertyName = "Currency"
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        '
        'checkthanhtoan
        '
        Me.checkthanhtoan.DataPropertyName = "thanhtoan"
        Me.checkthanhtoan.HeaderText = "Check (Payment)"
        Me.checkthanhtoan.Name = "checkthanhtoan"
        Me.checkthanhtoan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.checkthanhtoan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ngaythanhtoan
        '
        Me.ngaythanhtoan.DataPropertyName = "ngaythanhtoan"
        Me.ngaythanhtoan.HeaderText = "Date (Payment)"
        Me.ngaythanhtoan.Name = "ngaythanhtoan"
        '
        'chungtuthanhtoan
        '
        Me.chungtuthanhtoan.DataPropertyName = "chungtu"
        Me.chungtuthanhtoan.HeaderText = "Doc. (Payment)"
        Me.chungtuthanhtoan.Name = "chungtuthanhtoan"
        '
        'Soptpc
        '
        Me.Soptpc.DataPropertyName = "soptpc"
        Me.Soptpc.HeaderText = "Số PT/PC"
        Me.Soptpc.Name = "Soptpc"
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "editable"
        Me.editable.Name = "editable"
        Me.editable.Visible = False
        '
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "continued"
        Me.continued.Name = "continued"
        Me.continued.Visible = False
        '
        'approve
        '
        Me.approve.DataPropertyName = "approve"
        Me.approve.HeaderText = "approve"
        Me.approve.Name = "approve"
        Me.approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'userid
        '
        Me.userid.DataPropertyName = "userid"
        Me.userid.HeaderText = "userid"
        Me.userid.Name = "userid"
        '
        'updatetime
        '
        Me.updatetime.DataPropertyName = "updatetime"
        Me.updatetime.HeaderText = "updatetime"
        Me.updatetime.Name = "updatetime"
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(12, 35)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 25)
        Me.cboFind.TabIndex = 39
        Me.cboFind.Visible = False
        '
        'fraUpdate
        '
        Me.fraUpdate.BackColor = System.Drawing.Color.PaleGreen
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txtNo)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.txtngay)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtQuantity)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.txtPriceCreditTruocThue)
        Me.fraUpdate.Controls.Add(Me.txtUnit)
        Me.fraUpdate.Controls.Add(Me.Label37)
        Me.fraUpdate.Controls.Add(Me.txtTaxPriceCredit)
        Me.fraUpdate.Controls.Add(Me.Label35)
        Me.fraUpdate.Controls.Add(Me.txtPriceDebitTruocthue)
        Me.fraUpdate.Controls.Add(Me.Label29)
        Me.fraUpdate.Controls.Add(Me.txtTaxPricedebit)
        Me.fraUpdate.Controls.Add(Me.Label27)
        Me.fraUpdate.Controls.Add(Me.txtremarksCredit)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.cmdAuto)
        Me.fraUpdate.Controls.Add(Me.cmdView)
        Me.fraUpdate.Controls.Add(Me.dgdview)
        Me.fraUpdate.Controls.Add(Me.chkprint)
        Me.fraUpdate.Controls.Add(Me.GroupBox2)
        Me.fraUpdate.Controls.Add(Me.txtAgencyfromBill)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.txtpricecredit)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.cbocharge)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.cbocurr)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.cboagencyname)
        Me.fraUpdate.Controls.Add(Me.cbobillmaster)
        Me.fraUpdate.Controls.Add(Me.Label30)
        Me.fraUpdate.Controls.Add(Me.Label31)
        Me.fraUpdate.Controls.Add(Me.txtPrice)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txttax)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 139)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(998, 450)
        Me.fraUpdate.TabIndex = 38
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(546, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 418
        Me.Label5.Text = "No. :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNo
        '
        Me.txtNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNo.Location = New System.Drawing.Point(585, 183)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Size = New System.Drawing.Size(100, 24)
        Me.txtNo.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(546, 212)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 417
        Me.Label11.Text = "Date :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtngay
        '
        Me.txtngay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtngay.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtngay.Location = New System.Drawing.Point(585, 208)
        Me.txtngay.Name = "txtngay"
        Me.txtngay.Size = New System.Drawing.Size(100, 24)
        Me.txtngay.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(699, 274)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 414
        Me.Label3.Text = "Q'ty :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtQuantity
        '
        Me.txtQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(731, 265)
        Me.txtQuantity.MaxLength = 11
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(44, 24)
        Me.txtQuantity.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(609, 274)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 393
        Me.Label1.Text = "Unit :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPriceCreditTruocThue
        '
        Me.txtPriceCreditTruocThue.AcceptsReturn = True
        Me.txtPriceCreditTruocThue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPriceCreditTruocThue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPriceCreditTruocThue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceCreditTruocThue.ForeColor = System.Drawing.Color.Blue
        Me.txtPriceCreditTruocThue.Location = New System.Drawing.Point(348, 294)
        Me.txtPriceCreditTruocThue.MaxLength = 200
        Me.txtPriceCreditTruocThue.Name = "txtPriceCreditTruocThue"
        Me.txtPriceCreditTruocThue.Size = New System.Drawing.Size(155, 24)
        Me.txtPriceCreditTruocThue.TabIndex = 16
        Me.txtPriceCreditTruocThue.Text = "0"
        '
        'txtUnit
        '
        Me.txtUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(641, 265)
        Me.txtUnit.MaxLength = 11
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(44, 24)
        Me.txtUnit.TabIndex = 14
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(255, 295)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(86, 13)
        Me.Label37.TabIndex = 412
        Me.Label37.Text = "Price (Credit) Bf :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTaxPriceCredit
        '
        Me.txtTaxPriceCredit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxPriceCredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxPriceCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxPriceCredit.ForeColor = System.Drawing.Color.Blue
        Me.txtTaxPriceCredit.Location = New System.Drawing.Point(348, 322)
        Me.txtTaxPriceCredit.MaxLength = 200
        Me.txtTaxPriceCredit.Name = "txtTaxPriceCredit"
        Me.txtTaxPriceCredit.Size = New System.Drawing.Size(155, 24)
        Me.txtTaxPriceCredit.TabIndex = 17
        Me.txtTaxPriceCredit.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(251, 323)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(94, 13)
        Me.Label35.TabIndex = 409
        Me.Label35.Text = "Tax Price (Credit) :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPriceDebitTruocthue
        '
        Me.txtPriceDebitTruocthue.AcceptsReturn = True
        Me.txtPriceDebitTruocthue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPriceDebitTruocthue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPriceDebitTruocthue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceDebitTruocthue.ForeColor = System.Drawing.Color.Blue
        Me.txtPriceDebitTruocthue.Location = New System.Drawing.Point(109, 294)
        Me.txtPriceDebitTruocthue.MaxLength = 200
        Me.txtPriceDebitTruocthue.Name = "txtPriceDebitTruocthue"
        Me.txtPriceDebitTruocthue.Size = New System.Drawing.Size(126, 24)
        Me.txtPriceDebitTruocthue.TabIndex = 9
        Me.txtPriceDebitTruocthue.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(12, 295)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 13)
        Me.Label29.TabIndex = 406
        Me.Label29.Text = "Price (Debit) Bf :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTaxPricedebit
        '
        Me.txtTaxPricedebit.AcceptsReturn = True
        Me.txtTaxPricedebit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxPricedebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxPricedebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxPricedebit.ForeColor = System.Drawing.Color.Blue
        Me.txtTaxPricedebit.Location = New System.Drawing.Point(109, 323)
        Me.txtTaxPricedebit.MaxLength = 200
        Me.txtTaxPricedebit.Name = "txtTaxPricedebit"
        Me.txtTaxPricedebit.Size = New System.Drawing.Size(126, 24)
        Me.txtTaxPricedebit.TabIndex = 10
        Me.txtTaxPricedebit.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(4, 324)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 13)
        Me.Label27.TabIndex = 403
        Me.Label27.Text = "Tax Price (Debit) :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtremarksCredit
        '
        Me.txtremarksCredit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtremarksCredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarksCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarksCredit.ForeColor = System.Drawing.Color.Blue
        Me.txtremarksCredit.Location = New System.Drawing.Point(109, 420)
        Me.txtremarksCredit.MaxLength = 200
        Me.txtremarksCredit.Name = "txtremarksCredit"
        Me.txtremarksCredit.Size = New System.Drawing.Size(394, 24)
        Me.txtremarksCredit.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(11, 422)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 13)
        Me.Label25.TabIndex = 400
        Me.Label25.Text = "Remarks Credit :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdAuto
        '
        Me.cmdAuto.Location = New System.Drawing.Point(479, 7)
        Me.cmdAuto.Name = "cmdAuto"
        Me.cmdAuto.Size = New System.Drawing.Size(56, 23)
        Me.cmdAuto.TabIndex = 3
        Me.cmdAuto.Text = "Auto"
        Me.cmdAuto.UseVisualStyleBackColor = True
        '
        'cmdView
        '
        Me.cmdView.Location = New System.Drawing.Point(394, 7)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(75, 23)
        Me.cmdView.TabIndex = 2
        Me.cmdView.Text = "View "
        Me.cmdView.UseVisualStyleBackColor = True
        '
        'dgdview
        '
        Me.dgdview.AllowUserToAddRows = False
        Me.dgdview.AllowUserToDeleteRows = False
        Me.dgdview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdview.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdview.Location = New System.Drawing.Point(16, 41)
        Me.dgdview.Name = "dgdview"
        Me.dgdview.Size = New System.Drawing.Size(970, 138)
        Me.dgdview.TabIndex = 394
        '
        'chkprint
        '
        Me.chkprint.AutoSize = True
        Me.chkprint.Location = New System.Drawing.Point(694, 188)
        Me.chkprint.Name = "chkprint"
        Me.chkprint.Size = New System.Drawing.Size(47, 17)
        Me.chkprint.TabIndex = 5
        Me.chkprint.Text = "Print"
        Me.chkprint.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtSoPTPC)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtDoc)
        Me.GroupBox2.Controls.Add(Me.txtDate)
        Me.GroupBox2.Controls.Add(Me.chkPayment)
        Me.GroupBox2.Location = New System.Drawing.Point(511, 301)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 73)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Payment"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(101, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 391
        Me.Label10.Text = "Số PT/PC :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoPTPC
        '
        Me.txtSoPTPC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSoPTPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoPTPC.Location = New System.Drawing.Point(165, 19)
        Me.txtSoPTPC.Name = "txtSoPTPC"
        Me.txtSoPTPC.Size = New System.Drawing.Size(100, 24)
        Me.txtSoPTPC.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(127, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 389
        Me.Label9.Text = "Doc. :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(7, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 388
        Me.Label7.Text = "Date :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDoc
        '
        Me.txtDoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoc.Location = New System.Drawing.Point(165, 44)
        Me.txtDoc.Name = "txtDoc"
        Me.txtDoc.Size = New System.Drawing.Size(100, 24)
        Me.txtDoc.TabIndex = 25
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(45, 44)
        Me.txtDate.MaxLength = 11
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(74, 24)
        Me.txtDate.TabIndex = 1324
        '
        'chkPayment
        '
        Me.chkPayment.AutoSize = True
        Me.chkPayment.Location = New System.Drawing.Point(18, 19)
        Me.chkPayment.Name = "chkPayment"
        Me.chkPayment.Size = New System.Drawing.Size(57, 17)
        Me.chkPayment.TabIndex = 22
        Me.chkPayment.Text = "Check"
        Me.chkPayment.UseVisualStyleBackColor = True
        '
        'txtAgencyfromBill
        '
        Me.txtAgencyfromBill.AcceptsReturn = True
        Me.txtAgencyfromBill.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAgencyfromBill.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgencyfromBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencyfromBill.ForeColor = System.Drawing.Color.Blue
        Me.txtAgencyfromBill.Location = New System.Drawing.Point(109, 186)
        Me.txtAgencyfromBill.MaxLength = 200
        Me.txtAgencyfromBill.Multiline = True
        Me.txtAgencyfromBill.Name = "txtAgencyfromBill"
        Me.txtAgencyfromBill.Size = New System.Drawing.Size(431, 43)
        Me.txtAgencyfromBill.TabIndex = 387
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 388
        Me.Label8.Text = "Agency from Bill :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpricecredit
        '
        Me.txtpricecredit.AcceptsReturn = True
        Me.txtpricecredit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtpricecredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpricecredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpricecredit.ForeColor = System.Drawing.Color.Blue
        Me.txtpricecredit.Location = New System.Drawing.Point(348, 349)
        Me.txtpricecredit.MaxLength = 200
        Me.txtpricecredit.Name = "txtpricecredit"
        Me.txtpricecredit.Size = New System.Drawing.Size(155, 24)
        Me.txtpricecredit.TabIndex = 18
        Me.txtpricecredit.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(273, 350)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 383
        Me.Label6.Text = "Price (Credit) :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbocharge
        '
        Me.cbocharge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbocharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocharge.FormattingEnabled = True
        Me.cbocharge.Location = New System.Drawing.Point(348, 265)
        Me.cbocharge.Name = "cbocharge"
        Me.cbocharge.Size = New System.Drawing.Size(155, 26)
        Me.cbocharge.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(298, 275)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 380
        Me.Label4.Text = "Charge :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbocurr
        '
        Me.cbocurr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbocurr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurr.FormattingEnabled = True
        Me.cbocurr.Location = New System.Drawing.Point(541, 265)
        Me.cbocurr.Name = "cbocurr"
        Me.cbocurr.Size = New System.Drawing.Size(66, 26)
        Me.cbocurr.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(508, 275)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 377
        Me.Label2.Text = "Cur. :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboagencyname
        '
        Me.cboagencyname.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboagencyname.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboagencyname.FormattingEnabled = True
        Me.cboagencyname.Location = New System.Drawing.Point(109, 235)
        Me.cboagencyname.Name = "cboagencyname"
        Me.cboagencyname.Size = New System.Drawing.Size(576, 26)
        Me.cboagencyname.TabIndex = 7
        '
        'cbobillmaster
        '
        Me.cbobillmaster.BackColor = System.Drawing.Color.White
        Me.cbobillmaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbobillmaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobillmaster.FormattingEnabled = True
        Me.cbobillmaster.Location = New System.Drawing.Point(108, 6)
        Me.cbobillmaster.Name = "cbobillmaster"
        Me.cbobillmaster.Size = New System.Drawing.Size(261, 26)
        Me.cbobillmaster.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(105, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(247, 13)
        Me.Label30.TabIndex = 374
        Me.Label30.Text = "--------------------------------------------------------------------------------"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(36, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 13)
        Me.Label31.TabIndex = 373
        Me.Label31.Text = "Bill Inbound :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrice
        '
        Me.txtPrice.AcceptsReturn = True
        Me.txtPrice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrice.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtPrice.Location = New System.Drawing.Point(109, 350)
        Me.txtPrice.MaxLength = 200
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(126, 24)
        Me.txtPrice.TabIndex = 11
        Me.txtPrice.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(25, 351)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "Price (Debit) :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttax
        '
        Me.txttax.AcceptsReturn = True
        Me.txttax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txttax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txttax.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttax.ForeColor = System.Drawing.Color.Blue
        Me.txttax.Location = New System.Drawing.Point(109, 267)
        Me.txttax.MaxLength = 200
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(126, 24)
        Me.txttax.TabIndex = 8
        Me.txttax.Text = "0"
        Me.txttax.Visible = False
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(109, 394)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(393, 24)
        Me.txtremarks.TabIndex = 19
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(13, 396)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 13)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Remarks Debit :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(65, 269)
        Me.lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        Me.lblPortOfUnLoading.Size = New System.Drawing.Size(31, 13)
        Me.lblPortOfUnLoading.TabIndex = 292
        Me.lblPortOfUnLoading.Text = "Tax :"
        Me.lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPortOfUnLoading.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(5, 246)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 13)
        Me.Label17.TabIndex = 290
        Me.Label17.Text = "A./C./Car. name :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(511, 380)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 26
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(511, 407)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 27
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(133, 37)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(464, 25)
        Me.txtPort.TabIndex = 37
        Me.txtPort.Visible = False
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnudelete, Me.smnuExportExcel, Me.PrintToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip.TabIndex = 36
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(52, 20)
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
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        Me.smnuEdit.ToolTipText = "Sửa"
        '
        'smnudelete
        '
        Me.smnudelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnudelete.Name = "smnudelete"
        Me.smnudelete.Size = New System.Drawing.Size(50, 20)
        Me.smnudelete.Text = "Delete"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(79, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebitToolStripMenuItem, Me.CreditToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'DebitToolStripMenuItem
        '
        Me.DebitToolStripMenuItem.Name = "DebitToolStripMenuItem"
        Me.DebitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.DebitToolStripMenuItem.Text = "Debit"
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.CreditToolStripMenuItem.Text = "Credit"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(603, 36)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 41
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Visible = False
        '
        'GroupBoxInDebit
        '
        Me.GroupBoxInDebit.Controls.Add(Me.cmdExitDebit)
        Me.GroupBoxInDebit.Controls.Add(Me.cboCustomerIn)
        Me.GroupBoxInDebit.Controls.Add(Me.cmdInDebit)
        Me.GroupBoxInDebit.Controls.Add(Me.Label18)
        Me.GroupBoxInDebit.Controls.Add(Me.Label19)
        Me.GroupBoxInDebit.Controls.Add(Me.txtBillNoIn)
        Me.GroupBoxInDebit.Controls.Add(Me.Label13)
        Me.GroupBoxInDebit.Controls.Add(Me.Label14)
        Me.GroupBoxInDebit.Location = New System.Drawing.Point(194, 105)
        Me.GroupBoxInDebit.Name = "GroupBoxInDebit"
        Me.GroupBoxInDebit.Size = New System.Drawing.Size(385, 100)
        Me.GroupBoxInDebit.TabIndex = 42
        Me.GroupBoxInDebit.TabStop = False
        Me.GroupBoxInDebit.Text = "Chọn Khách hàng (In Debit)"
        Me.GroupBoxInDebit.Visible = False
        '
        'cmdExitDebit
        '
        Me.cmdExitDebit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdExitDebit.Location = New System.Drawing.Point(216, 75)
        Me.cmdExitDebit.Name = "cmdExitDebit"
        Me.cmdExitDebit.Size = New System.Drawing.Size(77, 21)
        Me.cmdExitDebit.TabIndex = 393
        Me.cmdExitDebit.Text = "&Exit"
        Me.cmdExitDebit.UseVisualStyleBackColor = True
        '
        'cboCustomerIn
        '
        Me.cboCustomerIn.BackColor = System.Drawing.Color.White
        Me.cboCustomerIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomerIn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCustomerIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomerIn.FormattingEnabled = True
        Me.cboCustomerIn.Location = New System.Drawing.Point(76, 44)
        Me.cboCustomerIn.Name = "cboCustomerIn"
        Me.cboCustomerIn.Size = New System.Drawing.Size(290, 26)
        Me.cboCustomerIn.TabIndex = 357
        '
        'cmdInDebit
        '
        Me.cmdInDebit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdInDebit.Location = New System.Drawing.Point(299, 75)
        Me.cmdInDebit.Name = "cmdInDebit"
        Me.cmdInDebit.Size = New System.Drawing.Size(77, 21)
        Me.cmdInDebit.TabIndex = 394
        Me.cmdInDebit.Text = "&OK"
        Me.cmdInDebit.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(71, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(301, 13)
        Me.Label18.TabIndex = 356
        Me.Label18.Text = "--------------------------------------------------------------------------------------------------"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(4, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 355
        Me.Label19.Text = "Khách hàng :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBillNoIn
        '
        Me.txtBillNoIn.AcceptsReturn = True
        Me.txtBillNoIn.BackColor = System.Drawing.Color.White
        Me.txtBillNoIn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBillNoIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNoIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNoIn.ForeColor = System.Drawing.Color.Blue
        Me.txtBillNoIn.Location = New System.Drawing.Point(78, 25)
        Me.txtBillNoIn.MaxLength = 200
        Me.txtBillNoIn.Name = "txtBillNoIn"
        Me.txtBillNoIn.ReadOnly = True
        Me.txtBillNoIn.Size = New System.Drawing.Size(196, 17)
        Me.txtBillNoIn.TabIndex = 351
        Me.txtBillNoIn.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(73, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(193, 13)
        Me.Label13.TabIndex = 353
        Me.Label13.Text = "--------------------------------------------------------------"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(29, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 352
        Me.Label14.Text = "Bill No. :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxInCredit
        '
        Me.GroupBoxInCredit.Controls.Add(Me.cmdExitCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.cboCustomerInCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.cmdInCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.Label20)
        Me.GroupBoxInCredit.Controls.Add(Me.Label21)
        Me.GroupBoxInCredit.Controls.Add(Me.txtBillNoInCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.Label22)
        Me.GroupBoxInCredit.Controls.Add(Me.Label23)
        Me.GroupBoxInCredit.Location = New System.Drawing.Point(170, 124)
        Me.GroupBoxInCredit.Name = "GroupBoxInCredit"
        Me.GroupBoxInCredit.Size = New System.Drawing.Size(385, 100)
        Me.GroupBoxInCredit.TabIndex = 395
        Me.GroupBoxInCredit.TabStop = False
        Me.GroupBoxInCredit.Text = "Chọn Khách hàng (In Credit)"
        Me.GroupBoxInCredit.Visible = False
        '
        'cmdExitCredit
        '
        Me.cmdExitCredit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdExitCredit.Location = New System.Drawing.Point(216, 75)
        Me.cmdExitCredit.Name = "cmdExitCredit"
        Me.cmdExitCredit.Size = New System.Drawing.Size(77, 21)
        Me.cmdExitCredit.TabIndex = 393
        Me.cmdExitCredit.Text = "&Exit"
        Me.cmdExitCredit.UseVisualStyleBackColor = True
        '
        'cboCustomerInCredit
        '
        Me.cboCustomerInCredit.BackColor = System.Drawing.Color.White
        Me.cboCustomerInCredit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomerInCredit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCustomerInCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomerInCredit.FormattingEnabled = True
        Me.cboCustomerInCredit.Location = New System.Drawing.Point(76, 44)
        Me.cboCustomerInCredit.Name = "cboCustomerInCredit"
        Me.cboCustomerInCredit.Size = New System.Drawing.Size(290, 26)
        Me.cboCustomerInCredit.TabIndex = 357
        '
        'cmdInCredit
        '
        Me.cmdInCredit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdInCredit.Location = New System.Drawing.Point(299, 75)
        Me.cmdInCredit.Name = "cmdInCredit"
        Me.cmdInCredit.Size = New System.Drawing.Size(77, 21)
        Me.cmdInCredit.TabIndex = 394
        Me.cmdInCredit.Text = "&OK"
        Me.cmdInCredit.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(71, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(301, 13)
        Me.Label20.TabIndex = 356
        Me.Label20.Text = "--------------------------------------------------------------------------------------------------"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(4, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 13)
        Me.Label21.TabIndex = 355
        Me.Label21.Text = "Khách hàng :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBillNoInCredit
        '
        Me.txtBillNoInCredit.AcceptsReturn = True
        Me.txtBillNoInCredit.BackColor = System.Drawing.Color.White
        Me.txtBillNoInCredit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBillNoInCredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNoInCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNoInCredit.ForeColor = System.Drawing.Color.Blue
        Me.txtBillNoInCredit.Location = New System.Drawing.Point(78, 25)
        Me.txtBillNoInCredit.MaxLength = 200
        Me.txtBillNoInCredit.Name = "txtBillNoInCredit"
        Me.txtBillNoInCredit.ReadOnly = True
        Me.txtBillNoInCredit.Size = New System.Drawing.Size(196, 17)
        Me.txtBillNoInCredit.TabIndex = 351
        Me.txtBillNoInCredit.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Location = New System.Drawing.Point(73, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(193, 13)
        Me.Label22.TabIndex = 353
        Me.Label22.Text = "--------------------------------------------------------------"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(29, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 13)
        Me.Label23.TabIndex = 352
        Me.Label23.Text = "Bill No. :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgdNumber
        '
        Me.dgdNumber.AllowUserToAddRows = False
        Me.dgdNumber.AllowUserToDeleteRows = False
        Me.dgdNumber.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdNumber.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.so})
        Me.dgdNumber.Location = New System.Drawing.Point(12, 37)
        Me.dgdNumber.Name = "dgdNumber"
        Me.dgdNumber.Size = New System.Drawing.Size(158, 90)
        Me.dgdNumber.TabIndex = 396
        '
        'so
        '
        Me.so.DataPropertyName = "no"
        Me.so.HeaderText = "Invoice No."
        Me.so.Name = "so"
        '
        'frmhandlingInbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(1028, 602)
        Me.Controls.Add(Me.dgdNumber)
        Me.Controls.Add(Me.GroupBoxInCredit)
        Me.Controls.Add(Me.GroupBoxInDebit)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmhandlingInbound"
        Me.Text = "Freight & Charges (Inbound)"
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.GroupBoxInDebit.ResumeLayout(False)
        Me.GroupBoxInDebit.PerformLayout()
        Me.GroupBoxInCredit.ResumeLayout(False)
        Me.GroupBoxInCredit.PerformLayout()
        CType(Me.dgdNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

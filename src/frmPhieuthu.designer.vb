Partial Class frmPhieuthu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhieuthu))
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.CHKMTGBN = New System.Windows.Forms.RadioButton
        Me.CHKVCGBN = New System.Windows.Forms.RadioButton
        Me.CHKPC = New System.Windows.Forms.RadioButton
        Me.cboBank = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.dgdCus = New System.Windows.Forms.DataGridView
        Me.CheckPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PayCheckDebit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.blib_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemsdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantitydebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiadebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricetruocthuedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdget = New System.Windows.Forms.Button
        Me.txtTigia = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboKhachhang = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtnoidungthu = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.txtsotien = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txttienchu = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTKco = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdChon = New System.Windows.Forms.Button
        Me.cbobillnumber = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtChungtu = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtTKNo = New System.Windows.Forms.TextBox
        Me.txtNguoinoptien = New System.Windows.Forms.TextBox
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.cbomethodpayment = New System.Windows.Forms.ComboBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSophieuthu = New System.Windows.Forms.TextBox
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lbltax = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dgdTaxInvoice = New System.Windows.Forms.DataGridView
        Me.PhieuthuID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sophieuthu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TKNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TKCo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bank = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Chungtu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.noidung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MethodPayment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tigia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Nguoinoptien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InputDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StaticiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdTaxInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.CHKMTGBN)
        Me.fraUpdate.Controls.Add(Me.CHKVCGBN)
        Me.fraUpdate.Controls.Add(Me.CHKPC)
        Me.fraUpdate.Controls.Add(Me.cboBank)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.Button2)
        Me.fraUpdate.Controls.Add(Me.Button1)
        Me.fraUpdate.Controls.Add(Me.dgdCus)
        Me.fraUpdate.Controls.Add(Me.cmdget)
        Me.fraUpdate.Controls.Add(Me.txtTigia)
        Me.fraUpdate.Controls.Add(Me.Label30)
        Me.fraUpdate.Controls.Add(Me.cboKhachhang)
        Me.fraUpdate.Controls.Add(Me.Label27)
        Me.fraUpdate.Controls.Add(Me.txtnoidungthu)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.cboCurrency)
        Me.fraUpdate.Controls.Add(Me.txtsotien)
        Me.fraUpdate.Controls.Add(Me.Label21)
        Me.fraUpdate.Controls.Add(Me.txttienchu)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txtTKco)
        Me.fraUpdate.Controls.Add(Me.Label15)
        Me.fraUpdate.Controls.Add(Me.cmdChon)
        Me.fraUpdate.Controls.Add(Me.cbobillnumber)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.txtChungtu)
        Me.fraUpdate.Controls.Add(Me.Label19)
        Me.fraUpdate.Controls.Add(Me.txtTKNo)
        Me.fraUpdate.Controls.Add(Me.txtNguoinoptien)
        Me.fraUpdate.Controls.Add(Me.txtTax)
        Me.fraUpdate.Controls.Add(Me.cbomethodpayment)
        Me.fraUpdate.Controls.Add(Me.txtAddress)
        Me.fraUpdate.Controls.Add(Me.cboCustomer)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.txtSophieuthu)
        Me.fraUpdate.Controls.Add(Me.dtpDate)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.lblCode)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.lblEmail)
        Me.fraUpdate.Controls.Add(Me.lbltax)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(7, 222)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(992, 366)
        Me.fraUpdate.TabIndex = 68
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'CHKMTGBN
        '
        Me.CHKMTGBN.AutoSize = True
        Me.CHKMTGBN.Location = New System.Drawing.Point(238, 12)
        Me.CHKMTGBN.Name = "CHKMTGBN"
        Me.CHKMTGBN.Size = New System.Drawing.Size(64, 17)
        Me.CHKMTGBN.TabIndex = 217
        Me.CHKMTGBN.TabStop = True
        Me.CHKMTGBN.Text = "MRGBC"
        Me.CHKMTGBN.UseVisualStyleBackColor = True
        Me.CHKMTGBN.Visible = False
        '
        'CHKVCGBN
        '
        Me.CHKVCGBN.AutoSize = True
        Me.CHKVCGBN.Location = New System.Drawing.Point(171, 12)
        Me.CHKVCGBN.Name = "CHKVCGBN"
        Me.CHKVCGBN.Size = New System.Drawing.Size(61, 17)
        Me.CHKVCGBN.TabIndex = 216
        Me.CHKVCGBN.TabStop = True
        Me.CHKVCGBN.Text = "VCGBC"
        Me.CHKVCGBN.UseVisualStyleBackColor = True
        Me.CHKVCGBN.Visible = False
        '
        'CHKPC
        '
        Me.CHKPC.AutoSize = True
        Me.CHKPC.Location = New System.Drawing.Point(107, 12)
        Me.CHKPC.Name = "CHKPC"
        Me.CHKPC.Size = New System.Drawing.Size(39, 17)
        Me.CHKPC.TabIndex = 215
        Me.CHKPC.TabStop = True
        Me.CHKPC.Text = "PT"
        Me.CHKPC.UseVisualStyleBackColor = True
        Me.CHKPC.Visible = False
        '
        'cboBank
        '
        Me.cboBank.BackColor = System.Drawing.Color.White
        Me.cboBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cboBank.FormattingEnabled = True
        Me.cboBank.Items.AddRange(New Object() {"VIETCOMBANK-VN", "VIETCOMBANK-USD", "TIENMAT-HCM", "TIENMAT-HP", "MARITIME-VN", "MARITIME-USD"})
        Me.cboBank.Location = New System.Drawing.Point(220, 200)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(203, 24)
        Me.cboBank.TabIndex = 195
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(178, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 196
        Me.Label3.Text = "Bank :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(911, 81)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 194
        Me.Button2.Text = "get freight"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(367, 115)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 21)
        Me.Button1.TabIndex = 192
        Me.Button1.Text = "&Select"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'dgdCus
        '
        Me.dgdCus.AllowUserToAddRows = False
        Me.dgdCus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckPrint, Me.PayCheckDebit, Me.blib_id, Me.CustomerIDdebit, Me.HBL, Me.Customer, Me.Itemsdebit, Me.CURRENCYdebit, Me.CONTAINER_TYPEdebit, Me.Quantitydebit, Me.tigiadebit, Me.UnitPriceDebit, Me.taxpricedebit, Me.Pricetruocthuedebit, Me.Pricedebit, Me.Notedebit})
        Me.dgdCus.Location = New System.Drawing.Point(435, 115)
        Me.dgdCus.Name = "dgdCus"
        Me.dgdCus.Size = New System.Drawing.Size(551, 240)
        Me.dgdCus.TabIndex = 193
        '
        'CheckPrint
        '
        Me.CheckPrint.HeaderText = "Check Print"
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CheckPrint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CheckPrint.Visible = False
        '
        'PayCheckDebit
        '
        Me.PayCheckDebit.HeaderText = "Payment Check"
        Me.PayCheckDebit.Name = "PayCheckDebit"
        '
        'blib_id
        '
        Me.blib_id.HeaderText = "blib_id"
        Me.blib_id.Name = "blib_id"
        Me.blib_id.Visible = False
        '
        'CustomerIDdebit
        '
        Me.CustomerIDdebit.HeaderText = "CustomerIDdebit"
        Me.CustomerIDdebit.Name = "CustomerIDdebit"
        Me.CustomerIDdebit.Visible = False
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
        Me.Itemsdebit.HeaderText = "Items"
        Me.Itemsdebit.Name = "Itemsdebit"
        '
        'CURRENCYdebit
        '
        Me.CURRENCYdebit.HeaderText = "Currency"
        Me.CURRENCYdebit.Name = "CURRENCYdebit"
        Me.CURRENCYdebit.Visible = False
        '
        'CONTAINER_TYPEdebit
        '
        Me.CONTAINER_TYPEdebit.HeaderText = "Unit"
        Me.CONTAINER_TYPEdebit.Name = "CONTAINER_TYPEdebit"
        Me.CONTAINER_TYPEdebit.Visible = False
        '
        'Quantitydebit
        '
        Me.Quantitydebit.HeaderText = "Quantity"
        Me.Quantitydebit.Name = "Quantitydebit"
        Me.Quantitydebit.Visible = False
        '
        'tigiadebit
        '
        Me.tigiadebit.HeaderText = "Ex. Rate"
        Me.tigiadebit.Name = "tigiadebit"
        Me.tigiadebit.Visible = False
        '
        'UnitPriceDebit
        '
        Me.UnitPriceDebit.HeaderText = "Thành tiền"
        Me.UnitPriceDebit.Name = "UnitPriceDebit"
        '
        'taxpricedebit
        '
        Me.taxpricedebit.HeaderText = "% Thuế"
        Me.taxpricedebit.Name = "taxpricedebit"
        '
        'Pricetruocthuedebit
        '
        Me.Pricetruocthuedebit.HeaderText = "Tiền thuế"
        Me.Pricetruocthuedebit.Name = "Pricetruocthuedebit"
        '
        'Pricedebit
        '
        Me.Pricedebit.HeaderText = "Tổng"
        Me.Pricedebit.Name = "Pricedebit"
        '
        'Notedebit
        '
        Me.Notedebit.HeaderText = "Note"
        Me.Notedebit.Name = "Notedebit"
        '
        'cmdget
        '
        Me.cmdget.Location = New System.Drawing.Point(911, 56)
        Me.cmdget.Name = "cmdget"
        Me.cmdget.Size = New System.Drawing.Size(31, 23)
        Me.cmdget.TabIndex = 191
        Me.cmdget.Text = ">"
        Me.cmdget.UseVisualStyleBackColor = True
        Me.cmdget.Visible = False
        '
        'txtTigia
        '
        Me.txtTigia.BackColor = System.Drawing.Color.White
        Me.txtTigia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTigia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTigia.ForeColor = System.Drawing.Color.Black
        Me.txtTigia.Location = New System.Drawing.Point(835, 57)
        Me.txtTigia.Name = "txtTigia"
        Me.txtTigia.Size = New System.Drawing.Size(70, 22)
        Me.txtTigia.TabIndex = 188
        Me.txtTigia.Text = "1"
        Me.txtTigia.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(767, 61)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 13)
        Me.Label30.TabIndex = 189
        Me.Label30.Text = "Exchange :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label30, "Tỉ giá")
        Me.Label30.Visible = False
        '
        'cboKhachhang
        '
        Me.cboKhachhang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKhachhang.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKhachhang.FormattingEnabled = True
        Me.cboKhachhang.Location = New System.Drawing.Point(435, 56)
        Me.cboKhachhang.Name = "cboKhachhang"
        Me.cboKhachhang.Size = New System.Drawing.Size(307, 24)
        Me.cboKhachhang.TabIndex = 184
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(367, 62)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 183
        Me.Label27.Text = "Customer :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtnoidungthu
        '
        Me.txtnoidungthu.BackColor = System.Drawing.Color.White
        Me.txtnoidungthu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnoidungthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnoidungthu.ForeColor = System.Drawing.Color.Black
        Me.txtnoidungthu.Location = New System.Drawing.Point(435, 83)
        Me.txtnoidungthu.Name = "txtnoidungthu"
        Me.txtnoidungthu.Size = New System.Drawing.Size(470, 22)
        Me.txtnoidungthu.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(367, 83)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 13)
        Me.Label25.TabIndex = 95
        Me.Label25.Text = "Nội dung :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.BackColor = System.Drawing.Color.White
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrency.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Items.AddRange(New Object() {"Tiền mặt", "Chuyển khoản", "Tiền mặt / Chuyển khoản"})
        Me.cboCurrency.Location = New System.Drawing.Point(227, 229)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(51, 24)
        Me.cboCurrency.TabIndex = 13
        '
        'txtsotien
        '
        Me.txtsotien.BackColor = System.Drawing.Color.White
        Me.txtsotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsotien.ForeColor = System.Drawing.Color.Black
        Me.txtsotien.Location = New System.Drawing.Point(85, 231)
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.Size = New System.Drawing.Size(136, 22)
        Me.txtsotien.TabIndex = 12
        Me.txtsotien.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(33, 235)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 89
        Me.Label21.Text = "Số tiền :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttienchu
        '
        Me.txttienchu.BackColor = System.Drawing.Color.White
        Me.txttienchu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttienchu.ForeColor = System.Drawing.Color.Black
        Me.txttienchu.Location = New System.Drawing.Point(104, 259)
        Me.txttienchu.Multiline = True
        Me.txttienchu.Name = "txttienchu"
        Me.txttienchu.Size = New System.Drawing.Size(319, 42)
        Me.txttienchu.TabIndex = 14
        Me.txttienchu.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(9, 263)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Số tiền bằng chữ :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTKco
        '
        Me.txtTKco.AcceptsReturn = True
        Me.txtTKco.BackColor = System.Drawing.Color.White
        Me.txtTKco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTKco.ForeColor = System.Drawing.Color.Black
        Me.txtTKco.Location = New System.Drawing.Point(630, 31)
        Me.txtTKco.Name = "txtTKco"
        Me.txtTKco.Size = New System.Drawing.Size(112, 22)
        Me.txtTKco.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(564, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "Ghi TK Có :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdChon
        '
        Me.cmdChon.Location = New System.Drawing.Point(292, 59)
        Me.cmdChon.Name = "cmdChon"
        Me.cmdChon.Size = New System.Drawing.Size(69, 23)
        Me.cmdChon.TabIndex = 5
        Me.cmdChon.Text = "get Cus."
        Me.cmdChon.UseVisualStyleBackColor = True
        '
        'cbobillnumber
        '
        Me.cbobillnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobillnumber.FormattingEnabled = True
        Me.cbobillnumber.Location = New System.Drawing.Point(85, 59)
        Me.cbobillnumber.Name = "cbobillnumber"
        Me.cbobillnumber.Size = New System.Drawing.Size(201, 24)
        Me.cbobillnumber.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(5, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 80
        Me.Label20.Text = "Bill Number :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChungtu
        '
        Me.txtChungtu.BackColor = System.Drawing.Color.White
        Me.txtChungtu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtChungtu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChungtu.ForeColor = System.Drawing.Color.Black
        Me.txtChungtu.Location = New System.Drawing.Point(85, 84)
        Me.txtChungtu.Name = "txtChungtu"
        Me.txtChungtu.Size = New System.Drawing.Size(201, 22)
        Me.txtChungtu.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(5, 85)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 13)
        Me.Label19.TabIndex = 78
        Me.Label19.Text = "Chứng từ :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTKNo
        '
        Me.txtTKNo.BackColor = System.Drawing.Color.White
        Me.txtTKNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTKNo.ForeColor = System.Drawing.Color.Black
        Me.txtTKNo.Location = New System.Drawing.Point(435, 32)
        Me.txtTKNo.Name = "txtTKNo"
        Me.txtTKNo.Size = New System.Drawing.Size(112, 22)
        Me.txtTKNo.TabIndex = 2
        Me.txtTKNo.Text = "1111"
        '
        'txtNguoinoptien
        '
        Me.txtNguoinoptien.BackColor = System.Drawing.Color.White
        Me.txtNguoinoptien.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNguoinoptien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNguoinoptien.ForeColor = System.Drawing.Color.Black
        Me.txtNguoinoptien.Location = New System.Drawing.Point(104, 307)
        Me.txtNguoinoptien.Name = "txtNguoinoptien"
        Me.txtNguoinoptien.Size = New System.Drawing.Size(153, 22)
        Me.txtNguoinoptien.TabIndex = 15
        Me.txtNguoinoptien.TabStop = False
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.Color.White
        Me.txtTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.ForeColor = System.Drawing.Color.Blue
        Me.txtTax.Location = New System.Drawing.Point(85, 114)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(144, 22)
        Me.txtTax.TabIndex = 8
        '
        'cbomethodpayment
        '
        Me.cbomethodpayment.BackColor = System.Drawing.Color.White
        Me.cbomethodpayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomethodpayment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbomethodpayment.FormattingEnabled = True
        Me.cbomethodpayment.Items.AddRange(New Object() {"TM", "CK"})
        Me.cbomethodpayment.Location = New System.Drawing.Point(85, 200)
        Me.cbomethodpayment.Name = "cbomethodpayment"
        Me.cbomethodpayment.Size = New System.Drawing.Size(71, 24)
        Me.cbomethodpayment.TabIndex = 11
        Me.cbomethodpayment.Text = "TM"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Blue
        Me.txtAddress.Location = New System.Drawing.Point(84, 172)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(339, 22)
        Me.txtAddress.TabIndex = 10
        '
        'cboCustomer
        '
        Me.cboCustomer.BackColor = System.Drawing.Color.White
        Me.cboCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomer.ForeColor = System.Drawing.Color.SteelBlue
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(85, 142)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(338, 24)
        Me.cboCustomer.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 106)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(990, 3)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        '
        'txtSophieuthu
        '
        Me.txtSophieuthu.BackColor = System.Drawing.Color.White
        Me.txtSophieuthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSophieuthu.ForeColor = System.Drawing.Color.Black
        Me.txtSophieuthu.Location = New System.Drawing.Point(84, 34)
        Me.txtSophieuthu.Name = "txtSophieuthu"
        Me.txtSophieuthu.Size = New System.Drawing.Size(202, 22)
        Me.txtSophieuthu.TabIndex = 1
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(835, 31)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(126, 22)
        Me.dtpDate.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(367, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Ghi TK Nợ :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 207)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 181
        Me.Label4.Text = "Method Pay :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(20, 311)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Người nộp tiền :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(26, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 141
        Me.Label2.Text = "Customer :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.ForeColor = System.Drawing.Color.Purple
        Me.lblCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCode.Location = New System.Drawing.Point(5, 36)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(73, 13)
        Me.lblCode.TabIndex = 141
        Me.lblCode.Text = "Số phiếu thu :"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(346, 307)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(263, 307)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 16
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.ForeColor = System.Drawing.Color.LightCoral
        Me.lblEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmail.Location = New System.Drawing.Point(27, 178)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(51, 13)
        Me.lblEmail.TabIndex = 23
        Me.lblEmail.Text = "Address :"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltax
        '
        Me.lbltax.AutoSize = True
        Me.lbltax.ForeColor = System.Drawing.Color.Blue
        Me.lbltax.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbltax.Location = New System.Drawing.Point(26, 119)
        Me.lbltax.Name = "lbltax"
        Me.lbltax.Size = New System.Drawing.Size(59, 13)
        Me.lbltax.TabIndex = 22
        Me.lbltax.Text = "Tax Code :"
        Me.lbltax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Crimson
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(767, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "Date :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgdTaxInvoice
        '
        Me.dgdTaxInvoice.AllowUserToAddRows = False
        Me.dgdTaxInvoice.AllowUserToDeleteRows = False
        Me.dgdTaxInvoice.AllowUserToResizeRows = False
        Me.dgdTaxInvoice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdTaxInvoice.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdTaxInvoice.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdTaxInvoice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdTaxInvoice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PhieuthuID, Me.Customer_ID, Me.Company, Me.Address, Me.TaxCode, Me.Sophieuthu, Me.TKNo, Me.TKCo, Me.Ngay, Me.Bank, Me.Chungtu, Me.noidung, Me.MethodPayment, Me.BillNo, Me.sotien, Me.Tigia, Me.Currency, Me.Nguoinoptien, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdTaxInvoice.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgdTaxInvoice.Location = New System.Drawing.Point(7, 60)
        Me.dgdTaxInvoice.Name = "dgdTaxInvoice"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdTaxInvoice.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdTaxInvoice.Size = New System.Drawing.Size(992, 156)
        Me.dgdTaxInvoice.TabIndex = 69
        '
        'PhieuthuID
        '
        Me.PhieuthuID.DataPropertyName = "PhieuthuID"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PhieuthuID.DefaultCellStyle = DataGridViewCellStyle2
        Me.PhieuthuID.HeaderText = "PhieuthuID"
        Me.PhieuthuID.Name = "PhieuthuID"
        Me.PhieuthuID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PhieuthuID.Visible = False
        Me.PhieuthuID.Width = 67
        '
        'Customer_ID
        '
        Me.Customer_ID.DataPropertyName = "Customer_ID"
        Me.Customer_ID.HeaderText = "Customer_ID"
        Me.Customer_ID.Name = "Customer_ID"
        Me.Customer_ID.Visible = False
        '
        'Company
        '
        Me.Company.DataPropertyName = "Company"
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        '
        'Address
        '
        Me.Address.DataPropertyName = "Address"
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        '
        'TaxCode
        '
        Me.TaxCode.DataPropertyName = "TaxCode"
        Me.TaxCode.HeaderText = "TaxCode"
        Me.TaxCode.Name = "TaxCode"
        '
        'Sophieuthu
        '
        Me.Sophieuthu.DataPropertyName = "Sophieuthu"
        Me.Sophieuthu.HeaderText = "Số phiếu thu"
        Me.Sophieuthu.Name = "Sophieuthu"
        '
        'TKNo
        '
        Me.TKNo.DataPropertyName = "TKNo"
        Me.TKNo.HeaderText = "TK Nợ"
        Me.TKNo.Name = "TKNo"
        '
        'TKCo
        '
        Me.TKCo.DataPropertyName = "TKCo"
        Me.TKCo.HeaderText = "TK Có"
        Me.TKCo.Name = "TKCo"
        '
        'Ngay
        '
        Me.Ngay.DataPropertyName = "Ngay"
        Me.Ngay.HeaderText = "Ngày phiếu thu"
        Me.Ngay.Name = "Ngay"
        '
        'Bank
        '
        Me.Bank.DataPropertyName = "bank"
        Me.Bank.HeaderText = "Bank"
        Me.Bank.Name = "Bank"
        '
        'Chungtu
        '
        Me.Chungtu.DataPropertyName = "chungtu"
        Me.Chungtu.HeaderText = "Chứng từ"
        Me.Chungtu.Name = "Chungtu"
        '
        'noidung
        '
        Me.noidung.DataPropertyName = "Noidung"
        Me.noidung.HeaderText = "Nội dung"
        Me.noidung.Name = "noidung"
        '
        'MethodPayment
        '
        Me.MethodPayment.DataPropertyName = "PTTT"
        Me.MethodPayment.HeaderText = "Method Payment"
        Me.MethodPayment.Name = "MethodPayment"
        '
        'BillNo
        '
        Me.BillNo.DataPropertyName = "BillNo"
        Me.BillNo.HeaderText = "Bill No."
        Me.BillNo.Name = "BillNo"
        '
        'sotien
        '
        Me.sotien.DataPropertyName = "sotien"
        Me.sotien.HeaderText = "Số tiền"
        Me.sotien.Name = "sotien"
        '
        'Tigia
        '
        Me.Tigia.DataPropertyName = "tigia"
        Me.Tigia.HeaderText = "Tỉ giá"
        Me.Tigia.Name = "Tigia"
        '
        'Currency
        '
        Me.Currency.DataPropertyName = "Currency"
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        '
        'Nguoinoptien
        '
        Me.Nguoinoptien.DataPropertyName = "Nguoinoptien"
        Me.Nguoinoptien.HeaderText = "Người nộp tiền"
        Me.Nguoinoptien.Name = "Nguoinoptien"
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Editable.Width = 59
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Width = 89
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.Width = 79
        '
        'UserId
        '
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle5
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.Width = 76
        '
        'UpdateTime
        '
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle6
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.Width = 96
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(619, 33)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 67
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtShipper
        '
        Me.txtShipper.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtShipper.Location = New System.Drawing.Point(132, 32)
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.Size = New System.Drawing.Size(464, 20)
        Me.txtShipper.TabIndex = 66
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(7, 32)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 65
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuEdit, Me.smnuExportExcel, Me.FilterToolStripMenuItem, Me.PrintToolStripMenuItem, Me.InputDetailsToolStripMenuItem, Me.ReviewToolStripMenuItem, Me.StaticiToolStripMenuItem, Me.RefreshToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip.TabIndex = 70
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(54, 20)
        Me.smnuSearch.Text = "Search"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'smnuEdit
        '
        Me.smnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeDetailToolStripMenuItem, Me.DelateToolStripMenuItem})
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'ChangeDetailToolStripMenuItem
        '
        Me.ChangeDetailToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChangeDetailToolStripMenuItem.Name = "ChangeDetailToolStripMenuItem"
        Me.ChangeDetailToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ChangeDetailToolStripMenuItem.Text = "&Change detail"
        '
        'DelateToolStripMenuItem
        '
        Me.DelateToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.DelateToolStripMenuItem.Name = "DelateToolStripMenuItem"
        Me.DelateToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DelateToolStripMenuItem.Text = "&Delete"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.FilterToolStripMenuItem.Text = "Filter"
        Me.FilterToolStripMenuItem.Visible = False
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'InputDetailsToolStripMenuItem
        '
        Me.InputDetailsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.InputDetailsToolStripMenuItem.Name = "InputDetailsToolStripMenuItem"
        Me.InputDetailsToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.InputDetailsToolStripMenuItem.Text = "Input Details"
        Me.InputDetailsToolStripMenuItem.Visible = False
        '
        'ReviewToolStripMenuItem
        '
        Me.ReviewToolStripMenuItem.Name = "ReviewToolStripMenuItem"
        Me.ReviewToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.ReviewToolStripMenuItem.Text = "Review"
        Me.ReviewToolStripMenuItem.Visible = True
        '
        'StaticiToolStripMenuItem
        '
        Me.StaticiToolStripMenuItem.Name = "StaticiToolStripMenuItem"
        Me.StaticiToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.StaticiToolStripMenuItem.Text = "Statistics"
        Me.StaticiToolStripMenuItem.Visible = False
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 591)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip1.TabIndex = 71
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(0, 17)
        '
        'frmPhieuthu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 613)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdTaxInvoice)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtShipper)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPhieuthu"
        Me.Text = "Phiếu thu "
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdTaxInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

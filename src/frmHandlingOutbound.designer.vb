Partial Class frmHandlingOutbound
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHandlingOutbound))
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdPort = New System.Windows.Forms.DataGridView
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.txtPriceCreditTruocthue = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtPriceDebitTruocthue = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtTaxPricecredit = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtTaxPriceDebit = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtRemarksCredit = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.cboBooking = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.chkA1 = New System.Windows.Forms.CheckBox
        Me.cboCus = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.cmdAuto = New System.Windows.Forms.Button
        Me.txtShow = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.chkprint = New System.Windows.Forms.CheckBox
        Me.dgdview = New System.Windows.Forms.DataGridView
        Me.cmdView = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSoPTPC = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDoc = New System.Windows.Forms.TextBox
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.chkPayment = New System.Windows.Forms.CheckBox
        Me.txtAgencyfromBill = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtpricecredit = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbocharge = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbocurr = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboagencyname = New System.Windows.Forms.ComboBox
        Me.cbobillmaster = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txttax = New System.Windows.Forms.TextBox
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnudelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CấnTrừDebitCreditTheoBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FindLOTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBoxInDebit = New System.Windows.Forms.GroupBox
        Me.cmdOKDebit1 = New System.Windows.Forms.Button
        Me.cmdExitDebit = New System.Windows.Forms.Button
        Me.cboCustomerIn = New System.Windows.Forms.ComboBox
        Me.cmdInDebit = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtBillNoIn = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBoxInCantruTheoLOT = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.cboBill = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.GroupLOT = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.cboLOT = New System.Windows.Forms.ComboBox
        Me.cmdSLot = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBoxInCantruTheoBill = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cboCusCantruTheoBill = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtBillNoCantruTheoBill = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBoxInCredit = New System.Windows.Forms.GroupBox
        Me.chkALL = New System.Windows.Forms.CheckBox
        Me.cmdExitCredit = New System.Windows.Forms.Button
        Me.cboCusInCredit = New System.Windows.Forms.ComboBox
        Me.cmdInCredit = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtBillNoInCredit = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.handlingoutboundID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BL_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.agencyname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Show = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceDebitTruocthue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxPriceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.priceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCreditTruocthue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxPriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RemarksCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckThanhToan = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ngayThanhToan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChungtuThanhToan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SoPTPC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.updatetime = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.GroupBoxInDebit.SuspendLayout()
        Me.GroupBoxInCantruTheoLOT.SuspendLayout()
        Me.GroupLOT.SuspendLayout()
        Me.GroupBoxInCantruTheoBill.SuspendLayout()
        Me.GroupBoxInCredit.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(603, 31)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 36
        Me.cmdFind.Text = "&Find"
        Me.ToolTip1.SetToolTip(Me.cmdFind, "dd-MMM-yyyy")
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.handlingoutboundID, Me.bl_id, Me.BL_No, Me.agencyname, Me.Show, Me.Ref, Me.Charge_Code, Me.PriceDebitTruocthue, Me.TaxPriceDebit, Me.priceDebit, Me.PriceCreditTruocthue, Me.TaxPriceCredit, Me.PriceCredit, Me.CheckPrint, Me.tax, Me.Remarks, Me.RemarksCredit, Me.Currency, Me.continued, Me.CheckThanhToan, Me.ngayThanhToan, Me.ChungtuThanhToan, Me.SoPTPC, Me.editable, Me.approve, Me.userid, Me.updatetime})
        Me.dgdPort.Location = New System.Drawing.Point(12, 55)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(1001, 372)
        Me.dgdPort.TabIndex = 35
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(12, 29)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 34
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.txtPriceCreditTruocthue)
        Me.fraUpdate.Controls.Add(Me.Label49)
        Me.fraUpdate.Controls.Add(Me.txtPriceDebitTruocthue)
        Me.fraUpdate.Controls.Add(Me.Label51)
        Me.fraUpdate.Controls.Add(Me.txtTaxPricecredit)
        Me.fraUpdate.Controls.Add(Me.Label45)
        Me.fraUpdate.Controls.Add(Me.txtTaxPriceDebit)
        Me.fraUpdate.Controls.Add(Me.Label47)
        Me.fraUpdate.Controls.Add(Me.txtRemarksCredit)
        Me.fraUpdate.Controls.Add(Me.Label40)
        Me.fraUpdate.Controls.Add(Me.cboBooking)
        Me.fraUpdate.Controls.Add(Me.Label53)
        Me.fraUpdate.Controls.Add(Me.chkA1)
        Me.fraUpdate.Controls.Add(Me.cboCus)
        Me.fraUpdate.Controls.Add(Me.Label43)
        Me.fraUpdate.Controls.Add(Me.cmdAuto)
        Me.fraUpdate.Controls.Add(Me.txtShow)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.chkprint)
        Me.fraUpdate.Controls.Add(Me.dgdview)
        Me.fraUpdate.Controls.Add(Me.cmdView)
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
        Me.fraUpdate.Controls.Add(Me.Label31)
        Me.fraUpdate.Controls.Add(Me.txtPrice)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txttax)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 79)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(1000, 567)
        Me.fraUpdate.TabIndex = 33
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'txtPriceCreditTruocthue
        '
        Me.txtPriceCreditTruocthue.AcceptsReturn = True
        Me.txtPriceCreditTruocthue.BackColor = System.Drawing.Color.White
        Me.txtPriceCreditTruocthue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPriceCreditTruocthue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceCreditTruocthue.ForeColor = System.Drawing.Color.Blue
        Me.txtPriceCreditTruocthue.Location = New System.Drawing.Point(417, 417)
        Me.txtPriceCreditTruocthue.MaxLength = 200
        Me.txtPriceCreditTruocthue.Name = "txtPriceCreditTruocthue"
        Me.txtPriceCreditTruocthue.Size = New System.Drawing.Size(151, 22)
        Me.txtPriceCreditTruocthue.TabIndex = 7
        Me.txtPriceCreditTruocthue.Text = "0"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(283, 417)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(131, 13)
        Me.Label49.TabIndex = 446
        Me.Label49.Text = "Price Credit (Trước thuế ) :"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label49, "Mình nợ Đại lý")
        '
        'txtPriceDebitTruocthue
        '
        Me.txtPriceDebitTruocthue.AcceptsReturn = True
        Me.txtPriceDebitTruocthue.BackColor = System.Drawing.Color.White
        Me.txtPriceDebitTruocthue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPriceDebitTruocthue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriceDebitTruocthue.ForeColor = System.Drawing.Color.Blue
        Me.txtPriceDebitTruocthue.Location = New System.Drawing.Point(150, 417)
        Me.txtPriceDebitTruocthue.MaxLength = 200
        Me.txtPriceDebitTruocthue.Name = "txtPriceDebitTruocthue"
        Me.txtPriceDebitTruocthue.Size = New System.Drawing.Size(121, 22)
        Me.txtPriceDebitTruocthue.TabIndex = 4
        Me.txtPriceDebitTruocthue.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(19, 417)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(129, 13)
        Me.Label51.TabIndex = 444
        Me.Label51.Text = "Price Debit (Trước thuế ) :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label51, "Price Debit (Trước thuế ):")
        '
        'txtTaxPricecredit
        '
        Me.txtTaxPricecredit.AcceptsReturn = True
        Me.txtTaxPricecredit.BackColor = System.Drawing.Color.White
        Me.txtTaxPricecredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxPricecredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxPricecredit.ForeColor = System.Drawing.Color.Blue
        Me.txtTaxPricecredit.Location = New System.Drawing.Point(417, 438)
        Me.txtTaxPricecredit.MaxLength = 200
        Me.txtTaxPricecredit.Name = "txtTaxPricecredit"
        Me.txtTaxPricecredit.Size = New System.Drawing.Size(151, 22)
        Me.txtTaxPricecredit.TabIndex = 8
        Me.txtTaxPricecredit.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(283, 438)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 13)
        Me.Label45.TabIndex = 440
        Me.Label45.Text = "Tax Price Credit :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label45, "Tax Price Credit :")
        '
        'txtTaxPriceDebit
        '
        Me.txtTaxPriceDebit.AcceptsReturn = True
        Me.txtTaxPriceDebit.BackColor = System.Drawing.Color.White
        Me.txtTaxPriceDebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxPriceDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxPriceDebit.ForeColor = System.Drawing.Color.Blue
        Me.txtTaxPriceDebit.Location = New System.Drawing.Point(150, 438)
        Me.txtTaxPriceDebit.MaxLength = 200
        Me.txtTaxPriceDebit.Name = "txtTaxPriceDebit"
        Me.txtTaxPriceDebit.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxPriceDebit.TabIndex = 5
        Me.txtTaxPriceDebit.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(19, 438)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(86, 13)
        Me.Label47.TabIndex = 438
        Me.Label47.Text = "Tax Price Debit :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label47, "Tax Price Debit :")
        '
        'txtRemarksCredit
        '
        Me.txtRemarksCredit.AcceptsReturn = True
        Me.txtRemarksCredit.BackColor = System.Drawing.Color.White
        Me.txtRemarksCredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemarksCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarksCredit.ForeColor = System.Drawing.Color.Blue
        Me.txtRemarksCredit.Location = New System.Drawing.Point(150, 519)
        Me.txtRemarksCredit.MaxLength = 200
        Me.txtRemarksCredit.Name = "txtRemarksCredit"
        Me.txtRemarksCredit.Size = New System.Drawing.Size(418, 22)
        Me.txtRemarksCredit.TabIndex = 12
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(21, 519)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 13)
        Me.Label40.TabIndex = 434
        Me.Label40.Text = "Remarks Credit :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboBooking
        '
        Me.cboBooking.BackColor = System.Drawing.Color.White
        Me.cboBooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBooking.FormattingEnabled = True
        Me.cboBooking.Location = New System.Drawing.Point(108, 14)
        Me.cboBooking.Name = "cboBooking"
        Me.cboBooking.Size = New System.Drawing.Size(180, 24)
        Me.cboBooking.TabIndex = 430
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(7, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(98, 13)
        Me.Label53.TabIndex = 431
        Me.Label53.Text = "LOT/Booking No. :"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkA1
        '
        Me.chkA1.AutoSize = True
        Me.chkA1.Location = New System.Drawing.Point(834, 50)
        Me.chkA1.Name = "chkA1"
        Me.chkA1.Size = New System.Drawing.Size(15, 14)
        Me.chkA1.TabIndex = 425
        Me.chkA1.UseVisualStyleBackColor = True
        '
        'cboCus
        '
        Me.cboCus.BackColor = System.Drawing.Color.White
        Me.cboCus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCus.FormattingEnabled = True
        Me.cboCus.Location = New System.Drawing.Point(353, 43)
        Me.cboCus.Name = "cboCus"
        Me.cboCus.Size = New System.Drawing.Size(465, 24)
        Me.cboCus.TabIndex = 409
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(294, 51)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 13)
        Me.Label43.TabIndex = 411
        Me.Label43.Text = "Customer :"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdAuto
        '
        Me.cmdAuto.Location = New System.Drawing.Point(855, 43)
        Me.cmdAuto.Name = "cmdAuto"
        Me.cmdAuto.Size = New System.Drawing.Size(56, 23)
        Me.cmdAuto.TabIndex = 396
        Me.cmdAuto.Text = "Auto"
        Me.cmdAuto.UseVisualStyleBackColor = True
        '
        'txtShow
        '
        Me.txtShow.AcceptsReturn = True
        Me.txtShow.BackColor = System.Drawing.Color.White
        Me.txtShow.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShow.ForeColor = System.Drawing.Color.Blue
        Me.txtShow.Location = New System.Drawing.Point(150, 303)
        Me.txtShow.MaxLength = 200
        Me.txtShow.Name = "txtShow"
        Me.txtShow.Size = New System.Drawing.Size(417, 22)
        Me.txtShow.TabIndex = 393
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(19, 303)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 13)
        Me.Label25.TabIndex = 394
        Me.Label25.Text = "Show :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkprint
        '
        Me.chkprint.AutoSize = True
        Me.chkprint.Location = New System.Drawing.Point(802, 298)
        Me.chkprint.Name = "chkprint"
        Me.chkprint.Size = New System.Drawing.Size(47, 17)
        Me.chkprint.TabIndex = 392
        Me.chkprint.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.chkprint, "Check Print")
        Me.chkprint.UseVisualStyleBackColor = True
        '
        'dgdview
        '
        Me.dgdview.AllowUserToAddRows = False
        Me.dgdview.AllowUserToDeleteRows = False
        Me.dgdview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdview.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdview.Location = New System.Drawing.Point(20, 84)
        Me.dgdview.Name = "dgdview"
        Me.dgdview.Size = New System.Drawing.Size(969, 214)
        Me.dgdview.TabIndex = 389
        '
        'cmdView
        '
        Me.cmdView.Location = New System.Drawing.Point(300, 16)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(107, 23)
        Me.cmdView.TabIndex = 388
        Me.cmdView.Text = "View F. (Booking)"
        Me.cmdView.UseVisualStyleBackColor = True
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
        Me.GroupBox2.Location = New System.Drawing.Point(574, 412)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 73)
        Me.GroupBox2.TabIndex = 387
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
        Me.txtSoPTPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoPTPC.Location = New System.Drawing.Point(165, 19)
        Me.txtSoPTPC.Name = "txtSoPTPC"
        Me.txtSoPTPC.Size = New System.Drawing.Size(100, 22)
        Me.txtSoPTPC.TabIndex = 12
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
        Me.ToolTip1.SetToolTip(Me.Label7, "12-Dec-2010")
        '
        'txtDoc
        '
        Me.txtDoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoc.Location = New System.Drawing.Point(165, 44)
        Me.txtDoc.Name = "txtDoc"
        Me.txtDoc.Size = New System.Drawing.Size(100, 22)
        Me.txtDoc.TabIndex = 14
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(45, 44)
        Me.txtDate.MaxLength = 11
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(74, 22)
        Me.txtDate.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtDate, "12-Dec-2010")
        '
        'chkPayment
        '
        Me.chkPayment.AutoSize = True
        Me.chkPayment.Location = New System.Drawing.Point(18, 19)
        Me.chkPayment.Name = "chkPayment"
        Me.chkPayment.Size = New System.Drawing.Size(57, 17)
        Me.chkPayment.TabIndex = 11
        Me.chkPayment.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.chkPayment, "Check thanh toán")
        Me.chkPayment.UseVisualStyleBackColor = True
        '
        'txtAgencyfromBill
        '
        Me.txtAgencyfromBill.AcceptsReturn = True
        Me.txtAgencyfromBill.BackColor = System.Drawing.Color.White
        Me.txtAgencyfromBill.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgencyfromBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencyfromBill.ForeColor = System.Drawing.Color.Blue
        Me.txtAgencyfromBill.Location = New System.Drawing.Point(150, 337)
        Me.txtAgencyfromBill.MaxLength = 200
        Me.txtAgencyfromBill.Multiline = True
        Me.txtAgencyfromBill.Name = "txtAgencyfromBill"
        Me.txtAgencyfromBill.ReadOnly = True
        Me.txtAgencyfromBill.Size = New System.Drawing.Size(418, 43)
        Me.txtAgencyfromBill.TabIndex = 385
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(19, 337)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 386
        Me.Label8.Text = "Agency from Bill :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpricecredit
        '
        Me.txtpricecredit.AcceptsReturn = True
        Me.txtpricecredit.BackColor = System.Drawing.Color.White
        Me.txtpricecredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpricecredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpricecredit.ForeColor = System.Drawing.Color.Blue
        Me.txtpricecredit.Location = New System.Drawing.Point(417, 463)
        Me.txtpricecredit.MaxLength = 200
        Me.txtpricecredit.Name = "txtpricecredit"
        Me.txtpricecredit.Size = New System.Drawing.Size(151, 22)
        Me.txtpricecredit.TabIndex = 9
        Me.txtpricecredit.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(283, 463)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 383
        Me.Label6.Text = "Price (Credit) :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "Price (Credit) :")
        '
        'cbocharge
        '
        Me.cbocharge.BackColor = System.Drawing.Color.White
        Me.cbocharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocharge.FormattingEnabled = True
        Me.cbocharge.Location = New System.Drawing.Point(632, 298)
        Me.cbocharge.Name = "cbocharge"
        Me.cbocharge.Size = New System.Drawing.Size(154, 24)
        Me.cbocharge.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(579, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 380
        Me.Label4.Text = "Charge :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbocurr
        '
        Me.cbocurr.BackColor = System.Drawing.Color.White
        Me.cbocurr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocurr.FormattingEnabled = True
        Me.cbocurr.Location = New System.Drawing.Point(632, 327)
        Me.cbocurr.Name = "cbocurr"
        Me.cbocurr.Size = New System.Drawing.Size(154, 24)
        Me.cbocurr.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(594, 335)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 377
        Me.Label2.Text = "Cur. :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboagencyname
        '
        Me.cboagencyname.BackColor = System.Drawing.Color.White
        Me.cboagencyname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboagencyname.FormattingEnabled = True
        Me.cboagencyname.Location = New System.Drawing.Point(150, 386)
        Me.cboagencyname.Name = "cboagencyname"
        Me.cboagencyname.Size = New System.Drawing.Size(417, 24)
        Me.cboagencyname.TabIndex = 3
        '
        'cbobillmaster
        '
        Me.cbobillmaster.BackColor = System.Drawing.Color.White
        Me.cbobillmaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobillmaster.FormattingEnabled = True
        Me.cbobillmaster.Location = New System.Drawing.Point(108, 45)
        Me.cbobillmaster.Name = "cbobillmaster"
        Me.cbobillmaster.Size = New System.Drawing.Size(180, 24)
        Me.cbobillmaster.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(44, 53)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 13)
        Me.Label31.TabIndex = 373
        Me.Label31.Text = "Bill Master :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrice
        '
        Me.txtPrice.AcceptsReturn = True
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtPrice.Location = New System.Drawing.Point(150, 463)
        Me.txtPrice.MaxLength = 200
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(121, 22)
        Me.txtPrice.TabIndex = 6
        Me.txtPrice.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(19, 463)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "Price (Debit) :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Price (Debit) :")
        '
        'txttax
        '
        Me.txttax.AcceptsReturn = True
        Me.txttax.BackColor = System.Drawing.Color.White
        Me.txttax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txttax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttax.ForeColor = System.Drawing.Color.Blue
        Me.txttax.Location = New System.Drawing.Point(632, 360)
        Me.txttax.MaxLength = 200
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(154, 22)
        Me.txttax.TabIndex = 6
        Me.txttax.Text = "0"
        Me.txttax.Visible = False
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.BackColor = System.Drawing.Color.White
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(150, 495)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(418, 22)
        Me.txtremarks.TabIndex = 11
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(21, 495)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 13)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Remarks Debit :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 487)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(997, 3)
        Me.GroupBox1.TabIndex = 308
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Location = New System.Drawing.Point(284, -334)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(997, 3)
        Me.GroupBox3.TabIndex = 308
        Me.GroupBox3.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(284, -326)
        Me.TextBox1.MaxLength = 200
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(418, 22)
        Me.TextBox1.TabIndex = 11
        '
        'TextBox7
        '
        Me.TextBox7.AcceptsReturn = True
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Blue
        Me.TextBox7.Location = New System.Drawing.Point(284, -404)
        Me.TextBox7.MaxLength = 200
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(121, 22)
        Me.TextBox7.TabIndex = 4
        Me.TextBox7.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(284, -358)
        Me.TextBox2.MaxLength = 200
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(121, 22)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = "0"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(284, -435)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(417, 24)
        Me.ComboBox1.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Blue
        Me.TextBox3.Location = New System.Drawing.Point(284, -484)
        Me.TextBox3.MaxLength = 200
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(418, 43)
        Me.TextBox3.TabIndex = 385
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Blue
        Me.TextBox4.Location = New System.Drawing.Point(284, -518)
        Me.TextBox4.MaxLength = 200
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(417, 22)
        Me.TextBox4.TabIndex = 393
        '
        'TextBox5
        '
        Me.TextBox5.AcceptsReturn = True
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Blue
        Me.TextBox5.Location = New System.Drawing.Point(284, -302)
        Me.TextBox5.MaxLength = 200
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(418, 22)
        Me.TextBox5.TabIndex = 12
        '
        'TextBox6
        '
        Me.TextBox6.AcceptsReturn = True
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Blue
        Me.TextBox6.Location = New System.Drawing.Point(284, -383)
        Me.TextBox6.MaxLength = 200
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(121, 22)
        Me.TextBox6.TabIndex = 5
        Me.TextBox6.Text = "0"
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(595, 360)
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
        Me.Label17.Location = New System.Drawing.Point(19, 392)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 13)
        Me.Label17.TabIndex = 290
        Me.Label17.Text = "A./C./Carrier name :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(582, 520)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(582, 495)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 14
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPort.Location = New System.Drawing.Point(133, 31)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(464, 20)
        Me.txtPort.TabIndex = 32
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnudelete, Me.smnuExportExcel, Me.PrintToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.FindLOTToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip.TabIndex = 31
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
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebitToolStripMenuItem, Me.CreditToolStripMenuItem, Me.CấnTrừDebitCreditTheoBillToolStripMenuItem, Me.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'DebitToolStripMenuItem
        '
        Me.DebitToolStripMenuItem.Name = "DebitToolStripMenuItem"
        Me.DebitToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.DebitToolStripMenuItem.Text = "Debit"
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.CreditToolStripMenuItem.Text = "Credit"
        '
        'CấnTrừDebitCreditTheoBillToolStripMenuItem
        '
        Me.CấnTrừDebitCreditTheoBillToolStripMenuItem.Name = "CấnTrừDebitCreditTheoBillToolStripMenuItem"
        Me.CấnTrừDebitCreditTheoBillToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.CấnTrừDebitCreditTheoBillToolStripMenuItem.Text = "Cấn trừ Debit/Credit theo Bill"
        '
        'CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem
        '
        Me.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem.Name = "CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem"
        Me.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.CấnTrừDebitCreditTheoLOTBoookingToolStripMenuItem.Text = "Cấn trừ Debit/Credit theo LOT/Boooking"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'FindLOTToolStripMenuItem
        '
        Me.FindLOTToolStripMenuItem.Name = "FindLOTToolStripMenuItem"
        Me.FindLOTToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.FindLOTToolStripMenuItem.Text = "Find (LOT)"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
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
        Me.ToolTip1.SetToolTip(Me.Label14, "Bill Of Lading")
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
        Me.ToolTip1.SetToolTip(Me.Label19, "Bill Of Lading")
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
        Me.ToolTip1.SetToolTip(Me.Label21, "Bill Of Lading")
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
        Me.ToolTip1.SetToolTip(Me.Label23, "Bill Of Lading")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(4, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 13)
        Me.Label27.TabIndex = 355
        Me.Label27.Text = "Khách hàng :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label27, "Bill Of Lading")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(29, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 352
        Me.Label29.Text = "Bill No. :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label29, "Bill Of Lading")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(29, 57)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(46, 13)
        Me.Label35.TabIndex = 355
        Me.Label35.Text = "Bill No. :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label35, "Bill Of Lading")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(20, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(54, 13)
        Me.Label37.TabIndex = 352
        Me.Label37.Text = "LOT No. :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label37, "Bill Of Lading")
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(20, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 13)
        Me.Label41.TabIndex = 352
        Me.Label41.Text = "LOT No. :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label41, "Bill Of Lading")
        '
        'GroupBoxInDebit
        '
        Me.GroupBoxInDebit.Controls.Add(Me.cmdOKDebit1)
        Me.GroupBoxInDebit.Controls.Add(Me.cmdExitDebit)
        Me.GroupBoxInDebit.Controls.Add(Me.cboCustomerIn)
        Me.GroupBoxInDebit.Controls.Add(Me.cmdInDebit)
        Me.GroupBoxInDebit.Controls.Add(Me.Label18)
        Me.GroupBoxInDebit.Controls.Add(Me.Label19)
        Me.GroupBoxInDebit.Controls.Add(Me.txtBillNoIn)
        Me.GroupBoxInDebit.Controls.Add(Me.Label13)
        Me.GroupBoxInDebit.Controls.Add(Me.Label14)
        Me.GroupBoxInDebit.Location = New System.Drawing.Point(276, 58)
        Me.GroupBoxInDebit.Name = "GroupBoxInDebit"
        Me.GroupBoxInDebit.Size = New System.Drawing.Size(385, 100)
        Me.GroupBoxInDebit.TabIndex = 37
        Me.GroupBoxInDebit.TabStop = False
        Me.GroupBoxInDebit.Text = "Chọn Khách hàng (In Debit)"
        Me.GroupBoxInDebit.Visible = False
        '
        'cmdOKDebit1
        '
        Me.cmdOKDebit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOKDebit1.Location = New System.Drawing.Point(336, 75)
        Me.cmdOKDebit1.Name = "cmdOKDebit1"
        Me.cmdOKDebit1.Size = New System.Drawing.Size(43, 21)
        Me.cmdOKDebit1.TabIndex = 395
        Me.cmdOKDebit1.Text = "&OK 1"
        Me.cmdOKDebit1.UseVisualStyleBackColor = True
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
        Me.cboCustomerIn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCustomerIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomerIn.FormattingEnabled = True
        Me.cboCustomerIn.Location = New System.Drawing.Point(76, 42)
        Me.cboCustomerIn.Name = "cboCustomerIn"
        Me.cboCustomerIn.Size = New System.Drawing.Size(290, 24)
        Me.cboCustomerIn.TabIndex = 357
        '
        'cmdInDebit
        '
        Me.cmdInDebit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdInDebit.Location = New System.Drawing.Point(299, 75)
        Me.cmdInDebit.Name = "cmdInDebit"
        Me.cmdInDebit.Size = New System.Drawing.Size(36, 21)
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
        'txtBillNoIn
        '
        Me.txtBillNoIn.AcceptsReturn = True
        Me.txtBillNoIn.BackColor = System.Drawing.Color.White
        Me.txtBillNoIn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBillNoIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNoIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNoIn.ForeColor = System.Drawing.Color.Blue
        Me.txtBillNoIn.Location = New System.Drawing.Point(78, 25)
        Me.txtBillNoIn.MaxLength = 200
        Me.txtBillNoIn.Name = "txtBillNoIn"
        Me.txtBillNoIn.ReadOnly = True
        Me.txtBillNoIn.Size = New System.Drawing.Size(196, 15)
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
        'GroupBoxInCantruTheoLOT
        '
        Me.GroupBoxInCantruTheoLOT.Controls.Add(Me.Button3)
        Me.GroupBoxInCantruTheoLOT.Controls.Add(Me.cboBill)
        Me.GroupBoxInCantruTheoLOT.Controls.Add(Me.Button4)
        Me.GroupBoxInCantruTheoLOT.Controls.Add(Me.Label35)
        Me.GroupBoxInCantruTheoLOT.Controls.Add(Me.txtLot)
        Me.GroupBoxInCantruTheoLOT.Controls.Add(Me.Label37)
        Me.GroupBoxInCantruTheoLOT.Location = New System.Drawing.Point(435, 69)
        Me.GroupBoxInCantruTheoLOT.Name = "GroupBoxInCantruTheoLOT"
        Me.GroupBoxInCantruTheoLOT.Size = New System.Drawing.Size(395, 100)
        Me.GroupBoxInCantruTheoLOT.TabIndex = 396
        Me.GroupBoxInCantruTheoLOT.TabStop = False
        Me.GroupBoxInCantruTheoLOT.Text = "Chọn Khách hàng (In Cấn trừ theo LOT/Booking)"
        Me.GroupBoxInCantruTheoLOT.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(293, 73)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 395
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cboBill
        '
        Me.cboBill.BackColor = System.Drawing.Color.White
        Me.cboBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBill.FormattingEnabled = True
        Me.cboBill.Location = New System.Drawing.Point(78, 49)
        Me.cboBill.Name = "cboBill"
        Me.cboBill.Size = New System.Drawing.Size(290, 24)
        Me.cboBill.TabIndex = 357
        '
        'Button4
        '
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(212, 74)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(77, 21)
        Me.Button4.TabIndex = 394
        Me.Button4.Text = "&OK"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtLot
        '
        Me.txtLot.AcceptsReturn = True
        Me.txtLot.BackColor = System.Drawing.Color.White
        Me.txtLot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLot.ForeColor = System.Drawing.Color.Blue
        Me.txtLot.Location = New System.Drawing.Point(78, 25)
        Me.txtLot.MaxLength = 200
        Me.txtLot.Name = "txtLot"
        Me.txtLot.ReadOnly = True
        Me.txtLot.Size = New System.Drawing.Size(158, 22)
        Me.txtLot.TabIndex = 351
        Me.txtLot.Text = "0"
        '
        'GroupLOT
        '
        Me.GroupLOT.Controls.Add(Me.Button5)
        Me.GroupLOT.Controls.Add(Me.cboLOT)
        Me.GroupLOT.Controls.Add(Me.cmdSLot)
        Me.GroupLOT.Controls.Add(Me.Label38)
        Me.GroupLOT.Controls.Add(Me.Label41)
        Me.GroupLOT.Location = New System.Drawing.Point(123, 59)
        Me.GroupLOT.Name = "GroupLOT"
        Me.GroupLOT.Size = New System.Drawing.Size(390, 105)
        Me.GroupLOT.TabIndex = 397
        Me.GroupLOT.TabStop = False
        Me.GroupLOT.Text = "Find (LOT)"
        Me.GroupLOT.Visible = False
        '
        'Button5
        '
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(295, 61)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(77, 21)
        Me.Button5.TabIndex = 395
        Me.Button5.Text = "Exit"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'cboLOT
        '
        Me.cboLOT.BackColor = System.Drawing.Color.White
        Me.cboLOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLOT.FormattingEnabled = True
        Me.cboLOT.Location = New System.Drawing.Point(76, 27)
        Me.cboLOT.Name = "cboLOT"
        Me.cboLOT.Size = New System.Drawing.Size(296, 24)
        Me.cboLOT.TabIndex = 357
        '
        'cmdSLot
        '
        Me.cmdSLot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSLot.Location = New System.Drawing.Point(214, 61)
        Me.cmdSLot.Name = "cmdSLot"
        Me.cmdSLot.Size = New System.Drawing.Size(77, 21)
        Me.cmdSLot.TabIndex = 394
        Me.cmdSLot.Text = "&Find All Bill"
        Me.cmdSLot.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Maroon
        Me.Label38.Location = New System.Drawing.Point(71, 44)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(301, 13)
        Me.Label38.TabIndex = 356
        Me.Label38.Text = "--------------------------------------------------------------------------------------------------"
        '
        'GroupBoxInCantruTheoBill
        '
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.Button1)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.cboCusCantruTheoBill)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.Button2)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.Label26)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.Label27)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.txtBillNoCantruTheoBill)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.Label28)
        Me.GroupBoxInCantruTheoBill.Controls.Add(Me.Label29)
        Me.GroupBoxInCantruTheoBill.Location = New System.Drawing.Point(22, 69)
        Me.GroupBoxInCantruTheoBill.Name = "GroupBoxInCantruTheoBill"
        Me.GroupBoxInCantruTheoBill.Size = New System.Drawing.Size(392, 107)
        Me.GroupBoxInCantruTheoBill.TabIndex = 395
        Me.GroupBoxInCantruTheoBill.TabStop = False
        Me.GroupBoxInCantruTheoBill.Text = "Chọn Khách hàng (In Cấn trừ theo Bill)"
        Me.GroupBoxInCantruTheoBill.Visible = False
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(216, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 21)
        Me.Button1.TabIndex = 393
        Me.Button1.Text = "&Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cboCusCantruTheoBill
        '
        Me.cboCusCantruTheoBill.BackColor = System.Drawing.Color.White
        Me.cboCusCantruTheoBill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCusCantruTheoBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCusCantruTheoBill.FormattingEnabled = True
        Me.cboCusCantruTheoBill.Location = New System.Drawing.Point(76, 42)
        Me.cboCusCantruTheoBill.Name = "cboCusCantruTheoBill"
        Me.cboCusCantruTheoBill.Size = New System.Drawing.Size(290, 24)
        Me.cboCusCantruTheoBill.TabIndex = 357
        '
        'Button2
        '
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(299, 75)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 21)
        Me.Button2.TabIndex = 394
        Me.Button2.Text = "&OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Maroon
        Me.Label26.Location = New System.Drawing.Point(71, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(301, 13)
        Me.Label26.TabIndex = 356
        Me.Label26.Text = "--------------------------------------------------------------------------------------------------"
        '
        'txtBillNoCantruTheoBill
        '
        Me.txtBillNoCantruTheoBill.AcceptsReturn = True
        Me.txtBillNoCantruTheoBill.BackColor = System.Drawing.Color.White
        Me.txtBillNoCantruTheoBill.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBillNoCantruTheoBill.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNoCantruTheoBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNoCantruTheoBill.ForeColor = System.Drawing.Color.Blue
        Me.txtBillNoCantruTheoBill.Location = New System.Drawing.Point(78, 25)
        Me.txtBillNoCantruTheoBill.MaxLength = 200
        Me.txtBillNoCantruTheoBill.Name = "txtBillNoCantruTheoBill"
        Me.txtBillNoCantruTheoBill.ReadOnly = True
        Me.txtBillNoCantruTheoBill.Size = New System.Drawing.Size(196, 15)
        Me.txtBillNoCantruTheoBill.TabIndex = 351
        Me.txtBillNoCantruTheoBill.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Maroon
        Me.Label28.Location = New System.Drawing.Point(73, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(193, 13)
        Me.Label28.TabIndex = 353
        Me.Label28.Text = "--------------------------------------------------------------"
        '
        'GroupBoxInCredit
        '
        Me.GroupBoxInCredit.Controls.Add(Me.chkALL)
        Me.GroupBoxInCredit.Controls.Add(Me.cmdExitCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.cboCusInCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.cmdInCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.Label20)
        Me.GroupBoxInCredit.Controls.Add(Me.Label21)
        Me.GroupBoxInCredit.Controls.Add(Me.txtBillNoInCredit)
        Me.GroupBoxInCredit.Controls.Add(Me.Label22)
        Me.GroupBoxInCredit.Controls.Add(Me.Label23)
        Me.GroupBoxInCredit.Location = New System.Drawing.Point(567, 58)
        Me.GroupBoxInCredit.Name = "GroupBoxInCredit"
        Me.GroupBoxInCredit.Size = New System.Drawing.Size(385, 100)
        Me.GroupBoxInCredit.TabIndex = 38
        Me.GroupBoxInCredit.TabStop = False
        Me.GroupBoxInCredit.Text = "Chọn Khách hàng (In Credit)"
        Me.GroupBoxInCredit.Visible = False
        '
        'chkALL
        '
        Me.chkALL.AutoSize = True
        Me.chkALL.Location = New System.Drawing.Point(32, 72)
        Me.chkALL.Name = "chkALL"
        Me.chkALL.Size = New System.Drawing.Size(133, 17)
        Me.chkALL.TabIndex = 395
        Me.chkALL.Text = "In toàn bộ theo Master"
        Me.chkALL.UseVisualStyleBackColor = True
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
        'cboCusInCredit
        '
        Me.cboCusInCredit.BackColor = System.Drawing.Color.White
        Me.cboCusInCredit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCusInCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCusInCredit.FormattingEnabled = True
        Me.cboCusInCredit.Location = New System.Drawing.Point(76, 42)
        Me.cboCusInCredit.Name = "cboCusInCredit"
        Me.cboCusInCredit.Size = New System.Drawing.Size(290, 24)
        Me.cboCusInCredit.TabIndex = 357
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
        'txtBillNoInCredit
        '
        Me.txtBillNoInCredit.AcceptsReturn = True
        Me.txtBillNoInCredit.BackColor = System.Drawing.Color.White
        Me.txtBillNoInCredit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBillNoInCredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNoInCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNoInCredit.ForeColor = System.Drawing.Color.Blue
        Me.txtBillNoInCredit.Location = New System.Drawing.Point(78, 25)
        Me.txtBillNoInCredit.MaxLength = 200
        Me.txtBillNoInCredit.Name = "txtBillNoInCredit"
        Me.txtBillNoInCredit.ReadOnly = True
        Me.txtBillNoInCredit.Size = New System.Drawing.Size(196, 15)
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
        'handlingoutboundID
        '
        Me.handlingoutboundID.DataPropertyName = "handlingoutboundID"
        Me.handlingoutboundID.HeaderText = "handlingoutboundID"
        Me.handlingoutboundID.Name = "handlingoutboundID"
        Me.handlingoutboundID.Visible = False
        '
        'bl_id
        '
        Me.bl_id.DataPropertyName = "bl_id"
        Me.bl_id.HeaderText = "bl_id"
        Me.bl_id.Name = "bl_id"
        Me.bl_id.Visible = False
        '
        'BL_No
        '
        Me.BL_No.DataPropertyName = "bl_no"
        Me.BL_No.HeaderText = "MBL/MAWB"
        Me.BL_No.Name = "BL_No"
        '
        'agencyname
        '
        Me.agencyname.DataPropertyName = "Agencyname"
        Me.agencyname.HeaderText = "Agency/Cus/Carrier name"
        Me.agencyname.Name = "agencyname"
        '
        'Show
        '
        Me.Show.DataPropertyName = "show"
        Me.Show.HeaderText = "Show"
        Me.Show.Name = "Show"
        '
        'Ref
        '
        Me.Ref.DataPropertyName = "ref"
        Me.Ref.HeaderText = "Ref No."
        Me.Ref.Name = "Ref"
        '
        'Charge_Code
        '
        Me.Charge_Code.DataPropertyName = "Charge_code"
        Me.Charge_Code.HeaderText = "Charge_Code"
        Me.Charge_Code.Name = "Charge_Code"
        '
        'PriceDebitTruocthue
        '
        Me.PriceDebitTruocthue.DataPropertyName = "pricedebittruocthue"
        Me.PriceDebitTruocthue.HeaderText = "Price Debit (Trước thuế)"
        Me.PriceDebitTruocthue.Name = "PriceDebitTruocthue"
        '
        'TaxPriceDebit
        '
        Me.TaxPriceDebit.DataPropertyName = "taxpricedebit"
        Me.TaxPriceDebit.HeaderText = "Tax Price Debit"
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
        Me.PriceCreditTruocthue.DataPropertyName = "pricecredittruocthue"
        Me.PriceCreditTruocthue.HeaderText = "Price Credit (Trước thuế)"
        Me.PriceCreditTruocthue.Name = "PriceCreditTruocthue"
        '
        'TaxPriceCredit
        '
        Me.TaxPriceCredit.DataPropertyName = "taxpricecredit"
        Me.TaxPriceCredit.HeaderText = "Tax Price Credit"
        Me.TaxPriceCredit.Name = "TaxPriceCredit"
        '
        'PriceCredit
        '
        Me.PriceCredit.DataPropertyName = "pricecredit"
        Me.PriceCredit.HeaderText = "Price (Credit)"
        Me.PriceCredit.Name = "PriceCredit"
        '
        'CheckPrint
        '
        Me.CheckPrint.DataPropertyName = "checkPrint"
        Me.CheckPrint.HeaderText = "Check Print"
        Me.CheckPrint.Name = "CheckPrint"
        '
        'tax
        '
        Me.tax.DataPropertyName = "Tax"
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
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
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "continued"
        Me.continued.Name = "continued"
        Me.continued.Visible = False
        '
        'CheckThanhToan
        '
        Me.CheckThanhToan.DataPropertyName = "thanhtoan"
        Me.CheckThanhToan.HeaderText = "Check (Payment)"
        Me.CheckThanhToan.Name = "CheckThanhToan"
        '
        'ngayThanhToan
        '
        Me.ngayThanhToan.DataPropertyName = "ngaythanhtoan"
        Me.ngayThanhToan.HeaderText = "Date (Payment)"
        Me.ngayThanhToan.Name = "ngayThanhToan"
        Me.ngayThanhToan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ngayThanhToan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ChungtuThanhToan
        '
        Me.ChungtuThanhToan.DataPropertyName = "chungtu"
        Me.ChungtuThanhToan.HeaderText = "Doc. (Payment)"
        Me.ChungtuThanhToan.Name = "ChungtuThanhToan"
        Me.ChungtuThanhToan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChungtuThanhToan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SoPTPC
        '
        Me.SoPTPC.DataPropertyName = "Soptpc"
        Me.SoPTPC.HeaderText = "Số Phiếu T/C"
        Me.SoPTPC.Name = "SoPTPC"
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "editable"
        Me.editable.Name = "editable"
        Me.editable.Visible = False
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
        'frmHandlingOutbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 658)
        Me.Controls.Add(Me.GroupLOT)
        Me.Controls.Add(Me.GroupBoxInCredit)
        Me.Controls.Add(Me.GroupBoxInDebit)
        Me.Controls.Add(Me.GroupBoxInCantruTheoBill)
        Me.Controls.Add(Me.GroupBoxInCantruTheoLOT)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHandlingOutbound"
        Me.Text = "Freight & Charges (Outbound)"
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.GroupBoxInDebit.ResumeLayout(False)
        Me.GroupBoxInDebit.PerformLayout()
        Me.GroupBoxInCantruTheoLOT.ResumeLayout(False)
        Me.GroupBoxInCantruTheoLOT.PerformLayout()
        Me.GroupLOT.ResumeLayout(False)
        Me.GroupLOT.PerformLayout()
        Me.GroupBoxInCantruTheoBill.ResumeLayout(False)
        Me.GroupBoxInCantruTheoBill.PerformLayout()
        Me.GroupBoxInCredit.ResumeLayout(False)
        Me.GroupBoxInCredit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

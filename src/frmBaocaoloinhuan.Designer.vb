Partial Class frmBaocaoloinhuan
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBaocaoloinhuan))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lcl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CARRIER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handling = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CollectOF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CollectServicecharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExpenseOF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExpenseServicecharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.expenseothers = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.items = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemsEN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.creditVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.profitVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Others = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.usdunit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtsum = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtref = New System.Windows.Forms.TextBox
        Me.chkall = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboChinhanh = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.chkLogistics = New System.Windows.Forms.RadioButton
        Me.chkinbound = New System.Windows.Forms.RadioButton
        Me.chkoutbound = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Label174 = New System.Windows.Forms.Label
        Me.Button27 = New System.Windows.Forms.Button
        Me.txtfindCus = New System.Windows.Forms.TextBox
        Me.cbocusdebit = New System.Windows.Forms.ComboBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txttongchi = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txttongthu = New System.Windows.Forms.TextBox
        Me.txtnetProfit = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 127)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1202, 349)
        Me.TabControl1.TabIndex = 74
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1194, 323)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General Summary"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.lcl, Me.Column4, Me.CARRIER, Me.POL, Me.POD, Me.handling, Me.CollectOF, Me.CollectServicecharge, Me.ExpenseOF, Me.ExpenseServicecharge, Me.expenseothers, Me.ExRate, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.ServiceName, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1182, 311)
        Me.DataGridView1.TabIndex = 46
        '
        'Column1
        '
        Me.Column1.HeaderText = "No."
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Serial No."
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Customer"
        Me.Column3.Name = "Column3"
        '
        'Column5
        '
        Me.Column5.HeaderText = "M/BL No."
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "HBL"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "20' "
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "40'"
        Me.Column8.Name = "Column8"
        '
        'lcl
        '
        Me.lcl.HeaderText = "LCL"
        Me.lcl.Name = "lcl"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Agent "
        Me.Column4.Name = "Column4"
        '
        'CARRIER
        '
        Me.CARRIER.HeaderText = "Carrier"
        Me.CARRIER.Name = "CARRIER"
        '
        'POL
        '
        Me.POL.HeaderText = "POL"
        Me.POL.Name = "POL"
        '
        'POD
        '
        Me.POD.HeaderText = "POD"
        Me.POD.Name = "POD"
        '
        'handling
        '
        Me.handling.HeaderText = "Collect (Handling)"
        Me.handling.Name = "handling"
        '
        'CollectOF
        '
        Me.CollectOF.HeaderText = "Collect (O/F) "
        Me.CollectOF.Name = "CollectOF"
        '
        'CollectServicecharge
        '
        Me.CollectServicecharge.HeaderText = "Collect (Service charges)"
        Me.CollectServicecharge.Name = "CollectServicecharge"
        '
        'ExpenseOF
        '
        Me.ExpenseOF.HeaderText = "Expense (O/F)"
        Me.ExpenseOF.Name = "ExpenseOF"
        '
        'ExpenseServicecharge
        '
        Me.ExpenseServicecharge.HeaderText = "Expense (Service charges)"
        Me.ExpenseServicecharge.Name = "ExpenseServicecharge"
        '
        'expenseothers
        '
        Me.expenseothers.HeaderText = "Expense (Others)"
        Me.expenseothers.Name = "expenseothers"
        '
        'ExRate
        '
        Me.ExRate.HeaderText = "Ex. Rate"
        Me.ExRate.Name = "ExRate"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Collect "
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.HeaderText = "Expense"
        Me.Column10.Name = "Column10"
        '
        'Column11
        '
        Me.Column11.HeaderText = "Profit Forwarder..."
        Me.Column11.Name = "Column11"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Item "
        Me.Column12.Name = "Column12"
        '
        'ServiceName
        '
        Me.ServiceName.HeaderText = "Service Name"
        Me.ServiceName.Name = "ServiceName"
        '
        'Column13
        '
        Me.Column13.HeaderText = "Sale "
        Me.Column13.Name = "Column13"
        '
        'Column14
        '
        Me.Column14.HeaderText = "OPS."
        Me.Column14.Name = "Column14"
        '
        'Column15
        '
        Me.Column15.HeaderText = "CUS."
        Me.Column15.Name = "Column15"
        '
        'Column16
        '
        Me.Column16.HeaderText = "Thu/Collect (VND)"
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Chi/Expense (VND)"
        Me.Column17.Name = "Column17"
        '
        'Column18
        '
        Me.Column18.HeaderText = "Lợ nhuận/Profit (VND)"
        Me.Column18.Name = "Column18"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1194, 323)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Financial Report"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.no, Me.items, Me.itemsEN, Me.debitVND, Me.creditVND, Me.profitVND, Me.Others, Me.usdunit})
        Me.DataGridView2.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(1146, 375)
        Me.DataGridView2.TabIndex = 47
        '
        'no
        '
        Me.no.HeaderText = "No."
        Me.no.Name = "no"
        '
        'items
        '
        Me.items.HeaderText = "Items"
        Me.items.Name = "items"
        Me.items.Visible = False
        '
        'itemsEN
        '
        Me.itemsEN.HeaderText = "(items)"
        Me.itemsEN.Name = "itemsEN"
        '
        'debitVND
        '
        Me.debitVND.HeaderText = "Debit"
        Me.debitVND.Name = "debitVND"
        '
        'creditVND
        '
        Me.creditVND.HeaderText = "Credit"
        Me.creditVND.Name = "creditVND"
        '
        'profitVND
        '
        Me.profitVND.HeaderText = "Profit"
        Me.profitVND.Name = "profitVND"
        '
        'Others
        '
        Me.Others.HeaderText = "(Sản lượng)"
        Me.Others.Name = "Others"
        '
        'usdunit
        '
        Me.usdunit.HeaderText = "单价"
        Me.usdunit.Name = "usdunit"
        Me.usdunit.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "Sum :"
        '
        'txtsum
        '
        Me.txtsum.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtsum.Location = New System.Drawing.Point(48, 101)
        Me.txtsum.Name = "txtsum"
        Me.txtsum.Size = New System.Drawing.Size(153, 20)
        Me.txtsum.TabIndex = 72
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(480, 31)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 71
        Me.Button5.Text = "Cal."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "Ref No."
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightCoral
        Me.Button4.Location = New System.Drawing.Point(202, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 23)
        Me.Button4.TabIndex = 69
        Me.Button4.Text = "2. Search"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'txtref
        '
        Me.txtref.Location = New System.Drawing.Point(76, 13)
        Me.txtref.Name = "txtref"
        Me.txtref.Size = New System.Drawing.Size(120, 20)
        Me.txtref.TabIndex = 68
        '
        'chkall
        '
        Me.chkall.AutoSize = True
        Me.chkall.Location = New System.Drawing.Point(179, 23)
        Me.chkall.Name = "chkall"
        Me.chkall.Size = New System.Drawing.Size(36, 17)
        Me.chkall.TabIndex = 67
        Me.chkall.Text = "All"
        Me.chkall.UseVisualStyleBackColor = True
        Me.chkall.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "From :"
        Me.Label3.Visible = False
        '
        'cboChinhanh
        '
        Me.cboChinhanh.FormattingEnabled = True
        Me.cboChinhanh.Items.AddRange(New Object() {"ALL", "HCM", "HPH", "HNO"})
        Me.cboChinhanh.Location = New System.Drawing.Point(13, 23)
        Me.cboChinhanh.Name = "cboChinhanh"
        Me.cboChinhanh.Size = New System.Drawing.Size(78, 21)
        Me.cboChinhanh.TabIndex = 65
        Me.cboChinhanh.Text = "ALL"
        Me.cboChinhanh.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(396, 31)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 64
        Me.Button3.Text = "Export excel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(480, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 63
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightCoral
        Me.Button1.Location = New System.Drawing.Point(396, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 62
        Me.Button1.Text = "1.Search"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'chkLogistics
        '
        Me.chkLogistics.AutoSize = True
        Me.chkLogistics.Location = New System.Drawing.Point(109, 0)
        Me.chkLogistics.Name = "chkLogistics"
        Me.chkLogistics.Size = New System.Drawing.Size(66, 17)
        Me.chkLogistics.TabIndex = 61
        Me.chkLogistics.Text = "Logistics"
        Me.chkLogistics.UseVisualStyleBackColor = True
        Me.chkLogistics.Visible = False
        '
        'chkinbound
        '
        Me.chkinbound.AutoSize = True
        Me.chkinbound.Location = New System.Drawing.Point(109, 23)
        Me.chkinbound.Name = "chkinbound"
        Me.chkinbound.Size = New System.Drawing.Size(64, 17)
        Me.chkinbound.TabIndex = 60
        Me.chkinbound.Text = "Inbound"
        Me.chkinbound.UseVisualStyleBackColor = True
        Me.chkinbound.Visible = False
        '
        'chkoutbound
        '
        Me.chkoutbound.AutoSize = True
        Me.chkoutbound.Checked = True
        Me.chkoutbound.Location = New System.Drawing.Point(109, 46)
        Me.chkoutbound.Name = "chkoutbound"
        Me.chkoutbound.Size = New System.Drawing.Size(72, 17)
        Me.chkoutbound.TabIndex = 59
        Me.chkoutbound.TabStop = True
        Me.chkoutbound.Text = "Outbound"
        Me.chkoutbound.UseVisualStyleBackColor = True
        Me.chkoutbound.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(235, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "to :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(223, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "From :"
        '
        'dtpto
        '
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpto.Location = New System.Drawing.Point(262, 31)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(114, 20)
        Me.dtpto.TabIndex = 56
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(262, 6)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(114, 20)
        Me.dtpFrom.TabIndex = 55
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(20, 43)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(177, 13)
        Me.Label174.TabIndex = 600
        Me.Label174.Text = "Search Cus./ Tax code (debit note):"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(321, 38)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(22, 23)
        Me.Button27.TabIndex = 599
        Me.Button27.Text = ">"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'txtfindCus
        '
        Me.txtfindCus.Location = New System.Drawing.Point(203, 39)
        Me.txtfindCus.Name = "txtfindCus"
        Me.txtfindCus.Size = New System.Drawing.Size(112, 20)
        Me.txtfindCus.TabIndex = 598
        '
        'cbocusdebit
        '
        Me.cbocusdebit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocusdebit.DropDownWidth = 400
        Me.cbocusdebit.FormattingEnabled = True
        Me.cbocusdebit.Location = New System.Drawing.Point(29, 65)
        Me.cbocusdebit.Name = "cbocusdebit"
        Me.cbocusdebit.Size = New System.Drawing.Size(286, 21)
        Me.cbocusdebit.TabIndex = 597
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightCoral
        Me.Button6.Location = New System.Drawing.Point(321, 64)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 23)
        Me.Button6.TabIndex = 601
        Me.Button6.Text = "3. Search"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.cbocusdebit)
        Me.GroupBox1.Controls.Add(Me.txtref)
        Me.GroupBox1.Controls.Add(Me.Label174)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Button27)
        Me.GroupBox1.Controls.Add(Me.txtfindCus)
        Me.GroupBox1.Location = New System.Drawing.Point(561, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(410, 95)
        Me.GroupBox1.TabIndex = 602
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Others"
        '
        'txttongchi
        '
        Me.txttongchi.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txttongchi.Location = New System.Drawing.Point(226, 102)
        Me.txttongchi.Name = "txttongchi"
        Me.txttongchi.Size = New System.Drawing.Size(165, 20)
        Me.txttongchi.TabIndex = 603
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(223, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(195, 13)
        Me.Label6.TabIndex = 604
        Me.Label6.Text = "Tổng chi (chỉ áp dụng cho check ""All""):"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(397, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 606
        Me.Label7.Text = "Tổng thu Profit :"
        '
        'txttongthu
        '
        Me.txttongthu.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txttongthu.Location = New System.Drawing.Point(486, 101)
        Me.txttongthu.Name = "txttongthu"
        Me.txttongthu.Size = New System.Drawing.Size(106, 20)
        Me.txttongthu.TabIndex = 605
        '
        'txtnetProfit
        '
        Me.txtnetProfit.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtnetProfit.Location = New System.Drawing.Point(683, 101)
        Me.txtnetProfit.Name = "txtnetProfit"
        Me.txtnetProfit.Size = New System.Drawing.Size(106, 20)
        Me.txtnetProfit.TabIndex = 607
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(620, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 608
        Me.Label8.Text = "Net Profit :"
        '
        'frmBaocaoloinhuan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 489)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtnetProfit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txttongthu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txttongchi)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtsum)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.chkall)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboChinhanh)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkLogistics)
        Me.Controls.Add(Me.chkinbound)
        Me.Controls.Add(Me.chkoutbound)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpto)
        Me.Controls.Add(Me.dtpFrom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBaocaoloinhuan"
        Me.Text = "Báo cáo lợi nhuận"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class

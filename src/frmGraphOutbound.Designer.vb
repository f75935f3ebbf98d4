Partial Class frmGraphOutbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraphOutbound))
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdstatement = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtFreezeRow = New System.Windows.Forms.TextBox
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtrefout = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txttongvndoutcredit = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txttongVNDoutDebit = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txttongnguyenteoutcredit = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txttongNguyenteOutDebit = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgddebitGrid_outbound = New System.Windows.Forms.DataGridView
        Me.outboundfreightid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.outboundid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ref_out_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemid_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Item_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.containertype_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currency_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quantity_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.unitprice_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricetruocthue_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigia_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricenotaxvnd_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxprice_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pricethue_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycheck_debit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Os_debit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ngay_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitcredit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgdCreditGrid_outbound = New System.Windows.Forms.DataGridView
        Me.outboundfreightid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.outboundid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ref_out_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.paycheck_credit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Os_credit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ngay_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadon_credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitcredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.txttong6 = New System.Windows.Forms.TextBox
        Me.txttong5 = New System.Windows.Forms.TextBox
        Me.txttong4 = New System.Windows.Forms.TextBox
        Me.txttong3 = New System.Windows.Forms.TextBox
        Me.txttong2 = New System.Windows.Forms.TextBox
        Me.txttong1 = New System.Windows.Forms.TextBox
        Me.dgdGrid_Sum = New System.Windows.Forms.DataGridView
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.txtFreezeCol = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbobranch = New System.Windows.Forms.ComboBox
        Me.chkFromTo = New System.Windows.Forms.CheckBox
        Me.chkThanhtoan = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboagencyname = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Month = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtiendebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthuedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tongtiendebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtiencredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthuecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tongtienCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgddebitGrid_outbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgdCreditGrid_outbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.dgdGrid_Sum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(653, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 16)
        Me.Label11.TabIndex = 339
        Me.Label11.Text = "Freeze Row :"
        '
        'cmdstatement
        '
        Me.cmdstatement.ForeColor = System.Drawing.Color.Maroon
        Me.cmdstatement.Location = New System.Drawing.Point(711, 22)
        Me.cmdstatement.Name = "cmdstatement"
        Me.cmdstatement.Size = New System.Drawing.Size(75, 23)
        Me.cmdstatement.TabIndex = 342
        Me.cmdstatement.Text = "Statement"
        Me.cmdstatement.UseVisualStyleBackColor = True
        Me.cmdstatement.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(661, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 16)
        Me.Label12.TabIndex = 338
        Me.Label12.Text = "Freeze Col :"
        '
        'txtFreezeRow
        '
        Me.txtFreezeRow.Location = New System.Drawing.Point(741, 64)
        Me.txtFreezeRow.Name = "txtFreezeRow"
        Me.txtFreezeRow.Size = New System.Drawing.Size(45, 20)
        Me.txtFreezeRow.TabIndex = 337
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Location = New System.Drawing.Point(9, 127)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(1168, 342)
        Me.TabControl3.TabIndex = 340
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1160, 316)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Outbound"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtrefout)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txttongvndoutcredit)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txttongVNDoutDebit)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txttongnguyenteoutcredit)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txttongNguyenteOutDebit)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1144, 304)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Outbound"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(167, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 323
        Me.Button1.Text = "Find"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 322
        Me.Label19.Text = "Ref. :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtrefout
        '
        Me.txtrefout.BackColor = System.Drawing.Color.AliceBlue
        Me.txtrefout.Location = New System.Drawing.Point(45, 19)
        Me.txtrefout.Name = "txtrefout"
        Me.txtrefout.Size = New System.Drawing.Size(116, 20)
        Me.txtrefout.TabIndex = 321
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(922, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 319
        Me.Label2.Text = "Tổng VND (Credit):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttongvndoutcredit
        '
        Me.txttongvndoutcredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttongvndoutcredit.ForeColor = System.Drawing.Color.Maroon
        Me.txttongvndoutcredit.Location = New System.Drawing.Point(1023, 19)
        Me.txttongvndoutcredit.Name = "txttongvndoutcredit"
        Me.txttongvndoutcredit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttongvndoutcredit.Size = New System.Drawing.Size(90, 24)
        Me.txttongvndoutcredit.TabIndex = 320
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(726, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 13)
        Me.Label15.TabIndex = 317
        Me.Label15.Text = "Tổng VND (Debit) :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttongVNDoutDebit
        '
        Me.txttongVNDoutDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttongVNDoutDebit.ForeColor = System.Drawing.Color.Maroon
        Me.txttongVNDoutDebit.Location = New System.Drawing.Point(828, 19)
        Me.txttongVNDoutDebit.Name = "txttongVNDoutDebit"
        Me.txttongVNDoutDebit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttongVNDoutDebit.Size = New System.Drawing.Size(88, 24)
        Me.txttongVNDoutDebit.TabIndex = 318
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(508, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 13)
        Me.Label14.TabIndex = 315
        Me.Label14.Text = "Tổng nguyên tệ (Credit):"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttongnguyenteoutcredit
        '
        Me.txttongnguyenteoutcredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttongnguyenteoutcredit.ForeColor = System.Drawing.Color.Maroon
        Me.txttongnguyenteoutcredit.Location = New System.Drawing.Point(630, 19)
        Me.txttongnguyenteoutcredit.Name = "txttongnguyenteoutcredit"
        Me.txttongnguyenteoutcredit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttongnguyenteoutcredit.Size = New System.Drawing.Size(90, 24)
        Me.txttongnguyenteoutcredit.TabIndex = 316
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(285, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 310
        Me.Label1.Text = "Tổng nguyên tệ (Debit) :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttongNguyenteOutDebit
        '
        Me.txttongNguyenteOutDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttongNguyenteOutDebit.ForeColor = System.Drawing.Color.Maroon
        Me.txttongNguyenteOutDebit.Location = New System.Drawing.Point(410, 19)
        Me.txttongNguyenteOutDebit.Name = "txttongNguyenteOutDebit"
        Me.txttongNguyenteOutDebit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttongNguyenteOutDebit.Size = New System.Drawing.Size(92, 24)
        Me.txttongNguyenteOutDebit.TabIndex = 312
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1132, 249)
        Me.TabControl1.TabIndex = 309
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgddebitGrid_outbound)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1124, 223)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Debit"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgddebitGrid_outbound
        '
        Me.dgddebitGrid_outbound.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgddebitGrid_outbound.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgddebitGrid_outbound.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.outboundfreightid_debit, Me.outboundid_debit, Me.customerid_debit, Me.company_debit, Me.Ref_out_debit, Me.itemid_debit, Me.Item_debit, Me.containertype_debit, Me.currency_debit, Me.quantity_debit, Me.unitprice_debit, Me.pricetruocthue_debit, Me.tigia_debit, Me.pricenotaxvnd_debit, Me.taxprice_debit, Me.pricethue_debit, Me.price_debit, Me.note_debit, Me.paycheck_debit, Me.Os_debit, Me.ngay_debit, Me.ngayhoadon_debit, Me.debitcredit_})
        Me.dgddebitGrid_outbound.Location = New System.Drawing.Point(6, 6)
        Me.dgddebitGrid_outbound.Name = "dgddebitGrid_outbound"
        Me.dgddebitGrid_outbound.Size = New System.Drawing.Size(1112, 211)
        Me.dgddebitGrid_outbound.TabIndex = 351
        '
        'outboundfreightid_debit
        '
        Me.outboundfreightid_debit.DataPropertyName = "outboundfreightid"
        Me.outboundfreightid_debit.HeaderText = "outboundfreightid"
        Me.outboundfreightid_debit.Name = "outboundfreightid_debit"
        Me.outboundfreightid_debit.Visible = False
        '
        'outboundid_debit
        '
        Me.outboundid_debit.DataPropertyName = "outboundid"
        Me.outboundid_debit.HeaderText = "outboundid"
        Me.outboundid_debit.Name = "outboundid_debit"
        Me.outboundid_debit.Visible = False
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
        Me.company_debit.HeaderText = "Company (Tên khách hàng)"
        Me.company_debit.Name = "company_debit"
        '
        'Ref_out_debit
        '
        Me.Ref_out_debit.DataPropertyName = "ref"
        Me.Ref_out_debit.HeaderText = "Ref"
        Me.Ref_out_debit.Name = "Ref_out_debit"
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
        Me.Item_debit.DataPropertyName = "charge"
        Me.Item_debit.HeaderText = "Item (Tên phí)"
        Me.Item_debit.Name = "Item_debit"
        '
        'containertype_debit
        '
        Me.containertype_debit.DataPropertyName = "containertype"
        Me.containertype_debit.HeaderText = "Container type (Loại)"
        Me.containertype_debit.Name = "containertype_debit"
        '
        'currency_debit
        '
        Me.currency_debit.DataPropertyName = "currency"
        Me.currency_debit.HeaderText = "Currency (Loại tiền tệ)"
        Me.currency_debit.Name = "currency_debit"
        '
        'quantity_debit
        '
        Me.quantity_debit.DataPropertyName = "quantity"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.quantity_debit.DefaultCellStyle = DataGridViewCellStyle6
        Me.quantity_debit.HeaderText = "Quantity (Số lượng)"
        Me.quantity_debit.Name = "quantity_debit"
        '
        'unitprice_debit
        '
        Me.unitprice_debit.DataPropertyName = "unitprice"
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.unitprice_debit.DefaultCellStyle = DataGridViewCellStyle1
        Me.unitprice_debit.HeaderText = "Unit price (Đơn giá nguyên tệ)"
        Me.unitprice_debit.Name = "unitprice_debit"
        '
        'pricetruocthue_debit
        '
        Me.pricetruocthue_debit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pricetruocthue_debit.DefaultCellStyle = DataGridViewCellStyle5
        Me.pricetruocthue_debit.HeaderText = "Price (no tax) (Thành tiền chưa thuế)"
        Me.pricetruocthue_debit.Name = "pricetruocthue_debit"
        '
        'tigia_debit
        '
        Me.tigia_debit.DataPropertyName = "tigia"
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tigia_debit.DefaultCellStyle = DataGridViewCellStyle7
        Me.tigia_debit.HeaderText = "Ex. (Tỉ giá)"
        Me.tigia_debit.Name = "tigia_debit"
        '
        'pricenotaxvnd_debit
        '
        Me.pricenotaxvnd_debit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pricenotaxvnd_debit.DefaultCellStyle = DataGridViewCellStyle8
        Me.pricenotaxvnd_debit.HeaderText = "Price ( Thành tiền chưa thuế VND)"
        Me.pricenotaxvnd_debit.Name = "pricenotaxvnd_debit"
        '
        'taxprice_debit
        '
        Me.taxprice_debit.DataPropertyName = "taxprice"
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.taxprice_debit.DefaultCellStyle = DataGridViewCellStyle9
        Me.taxprice_debit.HeaderText = "Tax (Thuế)"
        Me.taxprice_debit.Name = "taxprice_debit"
        '
        'pricethue_debit
        '
        Me.pricethue_debit.DataPropertyName = "pricethue"
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pricethue_debit.DefaultCellStyle = DataGridViewCellStyle10
        Me.pricethue_debit.HeaderText = "Price (Tax) (Tiền thuế)"
        Me.pricethue_debit.Name = "pricethue_debit"
        '
        'price_debit
        '
        Me.price_debit.DataPropertyName = "price"
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.price_debit.DefaultCellStyle = DataGridViewCellStyle11
        Me.price_debit.HeaderText = "Price (Tổng tiền)"
        Me.price_debit.Name = "price_debit"
        '
        'note_debit
        '
        Me.note_debit.DataPropertyName = "note"
        Me.note_debit.HeaderText = "Note (Ghi chú)"
        Me.note_debit.Name = "note_debit"
        '
        'paycheck_debit
        '
        Me.paycheck_debit.DataPropertyName = "paycheck"
        Me.paycheck_debit.HeaderText = "Pay (Thanh toán)"
        Me.paycheck_debit.Name = "paycheck_debit"
        Me.paycheck_debit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.paycheck_debit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Os_debit
        '
        Me.Os_debit.DataPropertyName = "os"
        Me.Os_debit.HeaderText = "OS (Over sea)"
        Me.Os_debit.Name = "Os_debit"
        Me.Os_debit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Os_debit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ngay_debit
        '
        Me.ngay_debit.DataPropertyName = "ngay"
        Me.ngay_debit.HeaderText = "Date ( Ngày thanh toán)"
        Me.ngay_debit.Name = "ngay_debit"
        '
        'ngayhoadon_debit
        '
        Me.ngayhoadon_debit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_debit.HeaderText = "Invoice (Số hóa đơn/Phiếu thu)"
        Me.ngayhoadon_debit.Name = "ngayhoadon_debit"
        '
        'debitcredit_
        '
        Me.debitcredit_.DataPropertyName = "debitcredit"
        Me.debitcredit_.HeaderText = "debitcredit"
        Me.debitcredit_.Name = "debitcredit_"
        Me.debitcredit_.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgdCreditGrid_outbound)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1124, 223)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credit"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgdCreditGrid_outbound
        '
        Me.dgdCreditGrid_outbound.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCreditGrid_outbound.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCreditGrid_outbound.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.outboundfreightid_credit, Me.outboundid_credit, Me.customerid_credit, Me.company_credit, Me.ref_out_credit, Me.itemid_credit, Me.Item_credit, Me.currency_credit, Me.containertype_credit, Me.quantity_credit, Me.unitprice_credit, Me.pricetruocthue_credit, Me.tigia_credit, Me.pricenotaxvnd_credit, Me.taxprice_credit, Me.pricethue_credit, Me.price_credit, Me.note_credit, Me.paycheck_credit, Me.Os_credit, Me.ngay_credit, Me.ngayhoadon_credit, Me.debitcredit})
        Me.dgdCreditGrid_outbound.Location = New System.Drawing.Point(8, 6)
        Me.dgdCreditGrid_outbound.Name = "dgdCreditGrid_outbound"
        Me.dgdCreditGrid_outbound.Size = New System.Drawing.Size(1110, 211)
        Me.dgdCreditGrid_outbound.TabIndex = 498
        '
        'outboundfreightid_credit
        '
        Me.outboundfreightid_credit.DataPropertyName = "outboundfreightid"
        Me.outboundfreightid_credit.HeaderText = "outboundfreightid"
        Me.outboundfreightid_credit.Name = "outboundfreightid_credit"
        Me.outboundfreightid_credit.Visible = False
        '
        'outboundid_credit
        '
        Me.outboundid_credit.DataPropertyName = "outboundid"
        Me.outboundid_credit.HeaderText = "outboundid"
        Me.outboundid_credit.Name = "outboundid_credit"
        Me.outboundid_credit.Visible = False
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
        Me.company_credit.HeaderText = "Company (Tên khách hàng)"
        Me.company_credit.Name = "company_credit"
        '
        'ref_out_credit
        '
        Me.ref_out_credit.DataPropertyName = "ref"
        Me.ref_out_credit.HeaderText = "Ref"
        Me.ref_out_credit.Name = "ref_out_credit"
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
        Me.Item_credit.DataPropertyName = "charge"
        Me.Item_credit.HeaderText = "Item (Tên phí)"
        Me.Item_credit.Name = "Item_credit"
        '
        'currency_credit
        '
        Me.currency_credit.DataPropertyName = "currency"
        Me.currency_credit.HeaderText = "Currency (Loại tiền tệ)"
        Me.currency_credit.Name = "currency_credit"
        '
        'containertype_credit
        '
        Me.containertype_credit.DataPropertyName = "containertype"
        Me.containertype_credit.HeaderText = "Container type (Loại)"
        Me.containertype_credit.Name = "containertype_credit"
        '
        'quantity_credit
        '
        Me.quantity_credit.DataPropertyName = "quantity"
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.quantity_credit.DefaultCellStyle = DataGridViewCellStyle13
        Me.quantity_credit.HeaderText = "Quantity (Số lượng)"
        Me.quantity_credit.Name = "quantity_credit"
        '
        'unitprice_credit
        '
        Me.unitprice_credit.DataPropertyName = "unitprice"
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.unitprice_credit.DefaultCellStyle = DataGridViewCellStyle2
        Me.unitprice_credit.HeaderText = "Unit price (Đơn giá nguyên tệ)"
        Me.unitprice_credit.Name = "unitprice_credit"
        '
        'pricetruocthue_credit
        '
        Me.pricetruocthue_credit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pricetruocthue_credit.DefaultCellStyle = DataGridViewCellStyle3
        Me.pricetruocthue_credit.HeaderText = "Price (no tax) (Thành tiền nguyên tệ)"
        Me.pricetruocthue_credit.Name = "pricetruocthue_credit"
        '
        'tigia_credit
        '
        Me.tigia_credit.DataPropertyName = "tigia"
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tigia_credit.DefaultCellStyle = DataGridViewCellStyle4
        Me.tigia_credit.HeaderText = "Ex. (Tỉ giá)"
        Me.tigia_credit.Name = "tigia_credit"
        '
        'pricenotaxvnd_credit
        '
        Me.pricenotaxvnd_credit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pricenotaxvnd_credit.DefaultCellStyle = DataGridViewCellStyle14
        Me.pricenotaxvnd_credit.HeaderText = "Price (no tax) (Thành tiền VND)"
        Me.pricenotaxvnd_credit.Name = "pricenotaxvnd_credit"
        '
        'taxprice_credit
        '
        Me.taxprice_credit.DataPropertyName = "taxprice"
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.taxprice_credit.DefaultCellStyle = DataGridViewCellStyle17
        Me.taxprice_credit.HeaderText = "Tax (Thuế)"
        Me.taxprice_credit.Name = "taxprice_credit"
        '
        'pricethue_credit
        '
        Me.pricethue_credit.DataPropertyName = "pricethue"
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pricethue_credit.DefaultCellStyle = DataGridViewCellStyle15
        Me.pricethue_credit.HeaderText = "Price (Tax) (Tiền thuế)"
        Me.pricethue_credit.Name = "pricethue_credit"
        '
        'price_credit
        '
        Me.price_credit.DataPropertyName = "price"
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.price_credit.DefaultCellStyle = DataGridViewCellStyle16
        Me.price_credit.HeaderText = "Price (Tổng tiền)"
        Me.price_credit.Name = "price_credit"
        '
        'note_credit
        '
        Me.note_credit.DataPropertyName = "note"
        Me.note_credit.HeaderText = "Note (Ghi chú)"
        Me.note_credit.Name = "note_credit"
        '
        'paycheck_credit
        '
        Me.paycheck_credit.DataPropertyName = "paycheck"
        Me.paycheck_credit.HeaderText = "Pay (Thanh toán)"
        Me.paycheck_credit.Name = "paycheck_credit"
        Me.paycheck_credit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.paycheck_credit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Os_credit
        '
        Me.Os_credit.DataPropertyName = "os"
        Me.Os_credit.HeaderText = "OS (Over sea)"
        Me.Os_credit.Name = "Os_credit"
        Me.Os_credit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Os_credit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ngay_credit
        '
        Me.ngay_credit.DataPropertyName = "ngay"
        Me.ngay_credit.HeaderText = "Date (Ngày)"
        Me.ngay_credit.Name = "ngay_credit"
        '
        'ngayhoadon_credit
        '
        Me.ngayhoadon_credit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_credit.HeaderText = "Invoice (Số hóa đơn/phiếu chi)"
        Me.ngayhoadon_credit.Name = "ngayhoadon_credit"
        '
        'debitcredit
        '
        Me.debitcredit.DataPropertyName = "debitcredit"
        Me.debitcredit.HeaderText = "debitcredit"
        Me.debitcredit.Name = "debitcredit"
        Me.debitcredit.Visible = False
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.txttong6)
        Me.TabPage11.Controls.Add(Me.txttong5)
        Me.TabPage11.Controls.Add(Me.txttong4)
        Me.TabPage11.Controls.Add(Me.txttong3)
        Me.TabPage11.Controls.Add(Me.txttong2)
        Me.TabPage11.Controls.Add(Me.txttong1)
        Me.TabPage11.Controls.Add(Me.dgdGrid_Sum)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1160, 316)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "Statement"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'txttong6
        '
        Me.txttong6.Location = New System.Drawing.Point(673, 22)
        Me.txttong6.Name = "txttong6"
        Me.txttong6.Size = New System.Drawing.Size(100, 20)
        Me.txttong6.TabIndex = 359
        '
        'txttong5
        '
        Me.txttong5.Location = New System.Drawing.Point(567, 22)
        Me.txttong5.Name = "txttong5"
        Me.txttong5.Size = New System.Drawing.Size(100, 20)
        Me.txttong5.TabIndex = 358
        '
        'txttong4
        '
        Me.txttong4.Location = New System.Drawing.Point(461, 22)
        Me.txttong4.Name = "txttong4"
        Me.txttong4.Size = New System.Drawing.Size(100, 20)
        Me.txttong4.TabIndex = 357
        '
        'txttong3
        '
        Me.txttong3.Location = New System.Drawing.Point(356, 22)
        Me.txttong3.Name = "txttong3"
        Me.txttong3.Size = New System.Drawing.Size(100, 20)
        Me.txttong3.TabIndex = 356
        '
        'txttong2
        '
        Me.txttong2.Location = New System.Drawing.Point(250, 22)
        Me.txttong2.Name = "txttong2"
        Me.txttong2.Size = New System.Drawing.Size(100, 20)
        Me.txttong2.TabIndex = 355
        '
        'txttong1
        '
        Me.txttong1.Location = New System.Drawing.Point(144, 22)
        Me.txttong1.Name = "txttong1"
        Me.txttong1.Size = New System.Drawing.Size(100, 20)
        Me.txttong1.TabIndex = 354
        '
        'dgdGrid_Sum
        '
        Me.dgdGrid_Sum.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdGrid_Sum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdGrid_Sum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.customerid, Me.company, Me.Month, Me.thanhtiendebit, Me.tienthuedebit, Me.tongtiendebit, Me.thanhtiencredit, Me.tienthuecredit, Me.tongtienCredit})
        Me.dgdGrid_Sum.Location = New System.Drawing.Point(3, 48)
        Me.dgdGrid_Sum.Name = "dgdGrid_Sum"
        Me.dgdGrid_Sum.Size = New System.Drawing.Size(1154, 265)
        Me.dgdGrid_Sum.TabIndex = 353
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.WebBrowser1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1160, 316)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "Graph"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1154, 310)
        Me.WebBrowser1.TabIndex = 0
        '
        'txtFreezeCol
        '
        Me.txtFreezeCol.Location = New System.Drawing.Point(741, 90)
        Me.txtFreezeCol.Name = "txtFreezeCol"
        Me.txtFreezeCol.Size = New System.Drawing.Size(45, 20)
        Me.txtFreezeCol.TabIndex = 336
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cbobranch)
        Me.GroupBox2.Controls.Add(Me.chkFromTo)
        Me.GroupBox2.Controls.Add(Me.chkThanhtoan)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.dtpto)
        Me.GroupBox2.Controls.Add(Me.dtpFrom)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.cboagencyname)
        Me.GroupBox2.Controls.Add(Me.cmdCancel)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(648, 98)
        Me.GroupBox2.TabIndex = 341
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lọc theo khách hàng"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(509, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 323
        Me.Label13.Text = "Location :"
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Items.AddRange(New Object() {"ALL", "HCM", "HPH"})
        Me.cbobranch.Location = New System.Drawing.Point(567, 14)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(65, 21)
        Me.cbobranch.TabIndex = 322
        Me.cbobranch.Text = "ALL"
        '
        'chkFromTo
        '
        Me.chkFromTo.AutoSize = True
        Me.chkFromTo.Location = New System.Drawing.Point(6, 67)
        Me.chkFromTo.Name = "chkFromTo"
        Me.chkFromTo.Size = New System.Drawing.Size(89, 17)
        Me.chkFromTo.TabIndex = 303
        Me.chkFromTo.Text = " (From...To...)"
        Me.chkFromTo.UseVisualStyleBackColor = True
        '
        'chkThanhtoan
        '
        Me.chkThanhtoan.AutoSize = True
        Me.chkThanhtoan.Location = New System.Drawing.Point(6, 69)
        Me.chkThanhtoan.Name = "chkThanhtoan"
        Me.chkThanhtoan.Size = New System.Drawing.Size(81, 17)
        Me.chkThanhtoan.TabIndex = 301
        Me.chkThanhtoan.Text = "Thanh toán"
        Me.chkThanhtoan.UseVisualStyleBackColor = True
        Me.chkThanhtoan.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(378, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 300
        Me.Label9.Text = "To :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(368, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 299
        Me.Label8.Text = "From :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpto
        '
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpto.Location = New System.Drawing.Point(406, 38)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(95, 20)
        Me.dtpto.TabIndex = 298
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(406, 13)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(95, 20)
        Me.dtpFrom.TabIndex = 297
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(552, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 120
        Me.Button2.Text = "&Ok"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(6, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 13)
        Me.Label17.TabIndex = 296
        Me.Label17.Text = "A./C./Carrier name :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboagencyname
        '
        Me.cboagencyname.BackColor = System.Drawing.SystemColors.HighlightText
        Me.cboagencyname.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboagencyname.FormattingEnabled = True
        Me.cboagencyname.Location = New System.Drawing.Point(6, 36)
        Me.cboagencyname.Name = "cboagencyname"
        Me.cboagencyname.Size = New System.Drawing.Size(362, 26)
        Me.cboagencyname.TabIndex = 295
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(471, 63)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 122
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'customerid
        '
        Me.customerid.DataPropertyName = "customerid"
        Me.customerid.HeaderText = "customerid"
        Me.customerid.Name = "customerid"
        Me.customerid.Visible = False
        '
        'company
        '
        Me.company.DataPropertyName = "company"
        Me.company.HeaderText = "Company (Tên khách hàng)"
        Me.company.Name = "company"
        '
        'Month
        '
        Me.Month.DataPropertyName = "month"
        Me.Month.HeaderText = "Month"
        Me.Month.Name = "Month"
        '
        'thanhtiendebit
        '
        Me.thanhtiendebit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.thanhtiendebit.DefaultCellStyle = DataGridViewCellStyle18
        Me.thanhtiendebit.HeaderText = "Price ( Thành tiền chưa thuế ) Debit"
        Me.thanhtiendebit.Name = "thanhtiendebit"
        '
        'tienthuedebit
        '
        Me.tienthuedebit.DataPropertyName = "pricethue"
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tienthuedebit.DefaultCellStyle = DataGridViewCellStyle12
        Me.tienthuedebit.HeaderText = "Price (Tax) (Tiền thuế) Debit"
        Me.tienthuedebit.Name = "tienthuedebit"
        '
        'tongtiendebit
        '
        Me.tongtiendebit.DataPropertyName = "price"
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tongtiendebit.DefaultCellStyle = DataGridViewCellStyle19
        Me.tongtiendebit.HeaderText = "Price (Tổng tiền) Debit"
        Me.tongtiendebit.Name = "tongtiendebit"
        '
        'thanhtiencredit
        '
        Me.thanhtiencredit.HeaderText = "Price (Thành tiền chưa thuế) Credit"
        Me.thanhtiencredit.Name = "thanhtiencredit"
        '
        'tienthuecredit
        '
        Me.tienthuecredit.HeaderText = "Price (Tax) (Tiền thuế) Credit"
        Me.tienthuecredit.Name = "tienthuecredit"
        '
        'tongtienCredit
        '
        Me.tongtienCredit.HeaderText = "Price (Tổng tiền) Credit"
        Me.tongtienCredit.Name = "tongtienCredit"
        '
        'frmGraphOutbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1188, 481)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdstatement)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtFreezeRow)
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.txtFreezeCol)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGraphOutbound"
        Me.Text = "Graph Outbound"
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgddebitGrid_outbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgdCreditGrid_outbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.dgdGrid_Sum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

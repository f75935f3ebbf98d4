Partial Class frmBaocaoDebitCreditStatementLog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBaocaoDebitCreditStatementLog))
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdstatement = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtFreezeRow = New System.Windows.Forms.TextBox
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtsum1VND = New System.Windows.Forms.TextBox
        Me.txtsum1USD = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgData = New System.Windows.Forms.DataGridView
        Me.PayCheckDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaydebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NgayhoadonDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemsdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantitydebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricetruocthuedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiadebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgData2 = New System.Windows.Forms.DataGridView
        Me.PayCheckCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaycredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditNo2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPECredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricetruocthueCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiacredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.dgData4 = New System.Windows.Forms.DataGridView
        Me.PayCheckIBDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NgayDebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayhoadondebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_idIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhangIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNoIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnoIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophuIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issueIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleNameIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitNoIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantitydebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceDebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricetruocthuedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpricedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiadebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.dgData6 = New System.Windows.Forms.DataGridView
        Me.PayCheckCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaycredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditNo2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPECredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricetruocthueCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiacredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtsum2VND = New System.Windows.Forms.TextBox
        Me.txtsum2USD = New System.Windows.Forms.TextBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.dgdStatement = New System.Windows.Forms.DataGridView
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.House = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Master = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VesselVoy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiadebit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiacredit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateHoadonDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks_Lo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Profit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProfitVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.curr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.dgdTotal = New System.Windows.Forms.DataGridView
        Me.customer_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ref_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitvnd_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.credit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.creditvnd_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtFreezeCol = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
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
        Me.TXTSUMUSD = New System.Windows.Forms.TextBox
        Me.TXTSUMVND = New System.Windows.Forms.TextBox
        Me.TabControl3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgData2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.dgData4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.dgData6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.dgdTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(683, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 16)
        Me.Label11.TabIndex = 339
        Me.Label11.Text = "Freeze Row :"
        '
        'cmdstatement
        '
        Me.cmdstatement.ForeColor = System.Drawing.Color.Maroon
        Me.cmdstatement.Location = New System.Drawing.Point(532, 22)
        Me.cmdstatement.Name = "cmdstatement"
        Me.cmdstatement.Size = New System.Drawing.Size(75, 23)
        Me.cmdstatement.TabIndex = 344
        Me.cmdstatement.Text = "Statement"
        Me.cmdstatement.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(545, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 16)
        Me.Label12.TabIndex = 338
        Me.Label12.Text = "Freeze Col :"
        '
        'txtFreezeRow
        '
        Me.txtFreezeRow.Location = New System.Drawing.Point(771, 83)
        Me.txtFreezeRow.Name = "txtFreezeRow"
        Me.txtFreezeRow.Size = New System.Drawing.Size(45, 20)
        Me.txtFreezeRow.TabIndex = 337
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Location = New System.Drawing.Point(18, 127)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(1145, 382)
        Me.TabControl3.TabIndex = 340
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1137, 356)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Logistics"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtsum1VND)
        Me.GroupBox1.Controls.Add(Me.txtsum1USD)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1121, 344)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Outbound"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(339, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 314
        Me.Label2.Text = "Tổng số tiền VND :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(15, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 310
        Me.Label1.Text = "Tổng số tiền USD :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'txtsum1VND
        '
        Me.txtsum1VND.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsum1VND.ForeColor = System.Drawing.Color.Maroon
        Me.txtsum1VND.Location = New System.Drawing.Point(439, 19)
        Me.txtsum1VND.Name = "txtsum1VND"
        Me.txtsum1VND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsum1VND.Size = New System.Drawing.Size(193, 24)
        Me.txtsum1VND.TabIndex = 313
        Me.txtsum1VND.Visible = False
        '
        'txtsum1USD
        '
        Me.txtsum1USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsum1USD.ForeColor = System.Drawing.Color.Maroon
        Me.txtsum1USD.Location = New System.Drawing.Point(115, 19)
        Me.txtsum1USD.Name = "txtsum1USD"
        Me.txtsum1USD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsum1USD.Size = New System.Drawing.Size(193, 24)
        Me.txtsum1USD.TabIndex = 312
        Me.txtsum1USD.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1109, 289)
        Me.TabControl1.TabIndex = 309
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgData)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1101, 263)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Debit"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgData
        '
        Me.dgData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckDebit, Me.ngaydebit, Me.NgayhoadonDebit, Me.bl_id, Me.tenkhachhang, Me.FileNo, Me.billno, Me.billnophu, Me.date_of_issue, Me.SaleName, Me.DebitNo, Me.CustomerIDdebit, Me.Itemsdebit, Me.CURRENCYdebit, Me.CONTAINER_TYPEdebit, Me.Quantitydebit, Me.UnitPriceDebit, Me.Pricetruocthuedebit, Me.tigiadebit, Me.taxpricedebit, Me.Pricedebit, Me.Notedebit})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgData.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgData.Location = New System.Drawing.Point(3, 6)
        Me.dgData.Name = "dgData"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.dgData.Size = New System.Drawing.Size(1092, 251)
        Me.dgData.TabIndex = 116
        '
        'PayCheckDebit
        '
        Me.PayCheckDebit.HeaderText = "Payment"
        Me.PayCheckDebit.Name = "PayCheckDebit"
        '
        'ngaydebit
        '
        Me.ngaydebit.HeaderText = "Date Received"
        Me.ngaydebit.Name = "ngaydebit"
        '
        'NgayhoadonDebit
        '
        Me.NgayhoadonDebit.HeaderText = "Date INV."
        Me.NgayhoadonDebit.Name = "NgayhoadonDebit"
        '
        'bl_id
        '
        Me.bl_id.HeaderText = "bl_id"
        Me.bl_id.Name = "bl_id"
        Me.bl_id.Visible = False
        '
        'tenkhachhang
        '
        Me.tenkhachhang.HeaderText = "Customer"
        Me.tenkhachhang.Name = "tenkhachhang"
        '
        'FileNo
        '
        Me.FileNo.HeaderText = "File No./Ref No."
        Me.FileNo.Name = "FileNo"
        '
        'billno
        '
        Me.billno.HeaderText = "MBL-MAWB"
        Me.billno.Name = "billno"
        '
        'billnophu
        '
        Me.billnophu.HeaderText = "HBL-HAWB"
        Me.billnophu.Name = "billnophu"
        '
        'date_of_issue
        '
        Me.date_of_issue.HeaderText = "ETD"
        Me.date_of_issue.Name = "date_of_issue"
        '
        'SaleName
        '
        Me.SaleName.HeaderText = "Sale Code"
        Me.SaleName.Name = "SaleName"
        '
        'DebitNo
        '
        Me.DebitNo.HeaderText = "Debit No."
        Me.DebitNo.Name = "DebitNo"
        '
        'CustomerIDdebit
        '
        Me.CustomerIDdebit.HeaderText = "CustomerIDdebit"
        Me.CustomerIDdebit.Name = "CustomerIDdebit"
        Me.CustomerIDdebit.Visible = False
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
        '
        'CONTAINER_TYPEdebit
        '
        Me.CONTAINER_TYPEdebit.HeaderText = "Type"
        Me.CONTAINER_TYPEdebit.Name = "CONTAINER_TYPEdebit"
        '
        'Quantitydebit
        '
        Me.Quantitydebit.HeaderText = "Quantity"
        Me.Quantitydebit.Name = "Quantitydebit"
        '
        'UnitPriceDebit
        '
        Me.UnitPriceDebit.HeaderText = "Unit Price"
        Me.UnitPriceDebit.Name = "UnitPriceDebit"
        '
        'Pricetruocthuedebit
        '
        Me.Pricetruocthuedebit.HeaderText = "Price (Before TAX)"
        Me.Pricetruocthuedebit.Name = "Pricetruocthuedebit"
        '
        'tigiadebit
        '
        Me.tigiadebit.HeaderText = "Ex. rate"
        Me.tigiadebit.Name = "tigiadebit"
        '
        'taxpricedebit
        '
        Me.taxpricedebit.HeaderText = "TAX"
        Me.taxpricedebit.Name = "taxpricedebit"
        '
        'Pricedebit
        '
        Me.Pricedebit.HeaderText = "Price (VND) (Include VAT)"
        Me.Pricedebit.Name = "Pricedebit"
        '
        'Notedebit
        '
        Me.Notedebit.HeaderText = "Note"
        Me.Notedebit.Name = "Notedebit"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgData2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1101, 263)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credit"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgData2
        '
        Me.dgData2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgData2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit2, Me.ngaycredit, Me.bl_id2, Me.tenkhachhang2, Me.FileNo2, Me.billno2, Me.billnophu2, Me.date_of_issue2, Me.SaleName2, Me.CreditNo2, Me.CustomerIDCredit2, Me.ItemsCredit2, Me.CURRENCYCredit2, Me.CONTAINER_TYPECredit2, Me.QuantityCredit2, Me.UnitPriceCredit2, Me.PricetruocthueCredit2, Me.tigiacredit, Me.taxpriceCredit2, Me.PriceCredit2, Me.NoteCredit2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgData2.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgData2.Location = New System.Drawing.Point(8, 6)
        Me.dgData2.Name = "dgData2"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData2.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgData2.Size = New System.Drawing.Size(1087, 254)
        Me.dgData2.TabIndex = 118
        '
        'PayCheckCredit2
        '
        Me.PayCheckCredit2.HeaderText = "Payment"
        Me.PayCheckCredit2.Name = "PayCheckCredit2"
        '
        'ngaycredit
        '
        Me.ngaycredit.HeaderText = "Date Paid"
        Me.ngaycredit.Name = "ngaycredit"
        '
        'bl_id2
        '
        Me.bl_id2.HeaderText = "bl_id"
        Me.bl_id2.Name = "bl_id2"
        Me.bl_id2.Visible = False
        '
        'tenkhachhang2
        '
        Me.tenkhachhang2.HeaderText = "Customer"
        Me.tenkhachhang2.Name = "tenkhachhang2"
        '
        'FileNo2
        '
        Me.FileNo2.HeaderText = "File No./Ref No."
        Me.FileNo2.Name = "FileNo2"
        '
        'billno2
        '
        Me.billno2.HeaderText = "MBL-MAWB"
        Me.billno2.Name = "billno2"
        '
        'billnophu2
        '
        Me.billnophu2.HeaderText = "HBL-HAWB"
        Me.billnophu2.Name = "billnophu2"
        '
        'date_of_issue2
        '
        Me.date_of_issue2.HeaderText = "ETD"
        Me.date_of_issue2.Name = "date_of_issue2"
        '
        'SaleName2
        '
        Me.SaleName2.HeaderText = "Sale Code"
        Me.SaleName2.Name = "SaleName2"
        '
        'CreditNo2
        '
        Me.CreditNo2.HeaderText = "Debit No."
        Me.CreditNo2.Name = "CreditNo2"
        '
        'CustomerIDCredit2
        '
        Me.CustomerIDCredit2.HeaderText = "CustomerIDdebit"
        Me.CustomerIDCredit2.Name = "CustomerIDCredit2"
        Me.CustomerIDCredit2.Visible = False
        '
        'ItemsCredit2
        '
        Me.ItemsCredit2.HeaderText = "Items"
        Me.ItemsCredit2.Name = "ItemsCredit2"
        '
        'CURRENCYCredit2
        '
        Me.CURRENCYCredit2.HeaderText = "Currency"
        Me.CURRENCYCredit2.Name = "CURRENCYCredit2"
        '
        'CONTAINER_TYPECredit2
        '
        Me.CONTAINER_TYPECredit2.HeaderText = "Type"
        Me.CONTAINER_TYPECredit2.Name = "CONTAINER_TYPECredit2"
        '
        'QuantityCredit2
        '
        Me.QuantityCredit2.HeaderText = "Quantity"
        Me.QuantityCredit2.Name = "QuantityCredit2"
        '
        'UnitPriceCredit2
        '
        Me.UnitPriceCredit2.HeaderText = "Unit Price"
        Me.UnitPriceCredit2.Name = "UnitPriceCredit2"
        '
        'PricetruocthueCredit2
        '
        Me.PricetruocthueCredit2.HeaderText = "Price (Before TAX)"
        Me.PricetruocthueCredit2.Name = "PricetruocthueCredit2"
        '
        'tigiacredit
        '
        Me.tigiacredit.HeaderText = "Ex. rate"
        Me.tigiacredit.Name = "tigiacredit"
        '
        'taxpriceCredit2
        '
        Me.taxpriceCredit2.HeaderText = "TAX"
        Me.taxpriceCredit2.Name = "taxpriceCredit2"
        '
        'PriceCredit2
        '
        Me.PriceCredit2.HeaderText = "Price (VND) (Include VAT)"
        Me.PriceCredit2.Name = "PriceCredit2"
        '
        'NoteCredit2
        '
        Me.NoteCredit2.HeaderText = "Note"
        Me.NoteCredit2.Name = "NoteCredit2"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1137, 356)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TabControl2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtsum2VND)
        Me.GroupBox3.Controls.Add(Me.txtsum2USD)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(966, 375)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Inbound"
        Me.GroupBox3.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Location = New System.Drawing.Point(6, 47)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(950, 322)
        Me.TabControl2.TabIndex = 323
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dgData4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(942, 296)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Debit"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dgData4
        '
        Me.dgData4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgData4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckIBDebit, Me.NgayDebitIB, Me.ngayhoadondebitIB, Me.bl_idIB, Me.tenkhachhangIB, Me.FileNoIB, Me.billnoIB, Me.billnophuIB, Me.date_of_issueIB, Me.SaleNameIB, Me.DebitNoIB, Me.CustomerIDdebitIB, Me.ItemsdebitIB, Me.CURRENCYdebitIB, Me.CONTAINER_TYPEdebitIB, Me.QuantitydebitIB, Me.UnitPriceDebitIB, Me.PricetruocthuedebitIB, Me.taxpricedebitIB, Me.tigiadebitIB, Me.PricedebitIB, Me.NotedebitIB})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgData4.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgData4.Location = New System.Drawing.Point(15, 6)
        Me.dgData4.Name = "dgData4"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData4.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dgData4.Size = New System.Drawing.Size(921, 284)
        Me.dgData4.TabIndex = 116
        '
        'PayCheckIBDebit
        '
        Me.PayCheckIBDebit.HeaderText = "Payment"
        Me.PayCheckIBDebit.Name = "PayCheckIBDebit"
        '
        'NgayDebitIB
        '
        Me.NgayDebitIB.HeaderText = "Date Received"
        Me.NgayDebitIB.Name = "NgayDebitIB"
        '
        'ngayhoadondebitIB
        '
        Me.ngayhoadondebitIB.HeaderText = "Date INV."
        Me.ngayhoadondebitIB.Name = "ngayhoadondebitIB"
        '
        'bl_idIB
        '
        Me.bl_idIB.HeaderText = "bl_id"
        Me.bl_idIB.Name = "bl_idIB"
        Me.bl_idIB.Visible = False
        '
        'tenkhachhangIB
        '
        Me.tenkhachhangIB.HeaderText = "Customer"
        Me.tenkhachhangIB.Name = "tenkhachhangIB"
        '
        'FileNoIB
        '
        Me.FileNoIB.HeaderText = "File No./Ref No."
        Me.FileNoIB.Name = "FileNoIB"
        '
        'billnoIB
        '
        Me.billnoIB.HeaderText = "MBL"
        Me.billnoIB.Name = "billnoIB"
        '
        'billnophuIB
        '
        Me.billnophuIB.HeaderText = "HBL"
        Me.billnophuIB.Name = "billnophuIB"
        '
        'date_of_issueIB
        '
        Me.date_of_issueIB.HeaderText = "ETA"
        Me.date_of_issueIB.Name = "date_of_issueIB"
        '
        'SaleNameIB
        '
        Me.SaleNameIB.HeaderText = "Sale Code"
        Me.SaleNameIB.Name = "SaleNameIB"
        '
        'DebitNoIB
        '
        Me.DebitNoIB.HeaderText = "Debit No."
        Me.DebitNoIB.Name = "DebitNoIB"
        '
        'CustomerIDdebitIB
        '
        Me.CustomerIDdebitIB.HeaderText = "CustomerIDdebit"
        Me.CustomerIDdebitIB.Name = "CustomerIDdebitIB"
        Me.CustomerIDdebitIB.Visible = False
        '
        'ItemsdebitIB
        '
        Me.ItemsdebitIB.HeaderText = "Items"
        Me.ItemsdebitIB.Name = "ItemsdebitIB"
        '
        'CURRENCYdebitIB
        '
        Me.CURRENCYdebitIB.HeaderText = "Currency"
        Me.CURRENCYdebitIB.Name = "CURRENCYdebitIB"
        '
        'CONTAINER_TYPEdebitIB
        '
        Me.CONTAINER_TYPEdebitIB.HeaderText = "Type"
        Me.CONTAINER_TYPEdebitIB.Name = "CONTAINER_TYPEdebitIB"
        '
        'QuantitydebitIB
        '
        Me.QuantitydebitIB.HeaderText = "Quantity"
        Me.QuantitydebitIB.Name = "QuantitydebitIB"
        '
        'UnitPriceDebitIB
        '
        Me.UnitPriceDebitIB.HeaderText = "Unit Price"
        Me.UnitPriceDebitIB.Name = "UnitPriceDebitIB"
        '
        'PricetruocthuedebitIB
        '
        Me.PricetruocthuedebitIB.HeaderText = "Price (Before TAX)"
        Me.PricetruocthuedebitIB.Name = "PricetruocthuedebitIB"
        '
        'taxpricedebitIB
        '
        Me.taxpricedebitIB.HeaderText = "TAX"
        Me.taxpricedebitIB.Name = "taxpricedebitIB"
        '
        'tigiadebitIB
        '
        Me.tigiadebitIB.HeaderText = "Ex. rate"
        Me.tigiadebitIB.Name = "tigiadebitIB"
        '
        'PricedebitIB
        '
        Me.PricedebitIB.HeaderText = "Price (VND) (Include VAT)"
        Me.PricedebitIB.Name = "PricedebitIB"
        '
        'NotedebitIB
        '
        Me.NotedebitIB.HeaderText = "Note"
        Me.NotedebitIB.Name = "NotedebitIB"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.dgData6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(942, 296)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "Credit"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'dgData6
        '
        Me.dgData6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgData6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit2IB, Me.ngaycredit2IB, Me.bl_id2IB, Me.tenkhachhang2IB, Me.FileNo2IB, Me.billno2IB, Me.billnophu2IB, Me.date_of_issue2IB, Me.SaleName2IB, Me.CreditNo2IB, Me.CustomerIDCredit2IB, Me.ItemsCredit2IB, Me.CURRENCYCredit2IB, Me.CONTAINER_TYPECredit2IB, Me.QuantityCredit2IB, Me.UnitPriceCredit2IB, Me.PricetruocthueCredit2IB, Me.taxpriceCredit2IB, Me.tigiacredit2IB, Me.PriceCredit2IB, Me.NoteCredit2IB})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgData6.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgData6.Location = New System.Drawing.Point(11, 6)
        Me.dgData6.Name = "dgData6"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgData6.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgData6.Size = New System.Drawing.Size(921, 284)
        Me.dgData6.TabIndex = 118
        '
        'PayCheckCredit2IB
        '
        Me.PayCheckCredit2IB.HeaderText = "Payment"
        Me.PayCheckCredit2IB.Name = "PayCheckCredit2IB"
        '
        'ngaycredit2IB
        '
        Me.ngaycredit2IB.HeaderText = "Date Paid"
        Me.ngaycredit2IB.Name = "ngaycredit2IB"
        '
        'bl_id2IB
        '
        Me.bl_id2IB.HeaderText = "bl_id"
        Me.bl_id2IB.Name = "bl_id2IB"
        Me.bl_id2IB.Visible = False
        '
        'tenkhachhang2IB
        '
        Me.tenkhachhang2IB.HeaderText = "Customer"
        Me.tenkhachhang2IB.Name = "tenkhachhang2IB"
        '
        'FileNo2IB
        '
        Me.FileNo2IB.HeaderText = "File No./Ref No."
        Me.FileNo2IB.Name = "FileNo2IB"
        '
        'billno2IB
        '
        Me.billno2IB.HeaderText = "MBL"
        Me.billno2IB.Name = "billno2IB"
        '
        'billnophu2IB
        '
        Me.billnophu2IB.HeaderText = "HBL"
        Me.billnophu2IB.Name = "billnophu2IB"
        '
        'date_of_issue2IB
        '
        Me.date_of_issue2IB.HeaderText = "ETA"
        Me.date_of_issue2IB.Name = "date_of_issue2IB"
        '
        'SaleName2IB
        '
        Me.SaleName2IB.HeaderText = "Sale Code"
        Me.SaleName2IB.Name = "SaleName2IB"
        '
        'CreditNo2IB
        '
        Me.CreditNo2IB.HeaderText = "Debit No."
        Me.CreditNo2IB.Name = "CreditNo2IB"
        '
        'CustomerIDCredit2IB
        '
        Me.CustomerIDCredit2IB.HeaderText = "CustomerIDdebit"
        Me.CustomerIDCredit2IB.Name = "CustomerIDCredit2IB"
        Me.CustomerIDCredit2IB.Visible = False
        '
        'ItemsCredit2IB
        '
        Me.ItemsCredit2IB.HeaderText = "Items"
        Me.ItemsCredit2IB.Name = "ItemsCredit2IB"
        '
        'CURRENCYCredit2IB
        '
        Me.CURRENCYCredit2IB.HeaderText = "Currency"
        Me.CURRENCYCredit2IB.Name = "CURRENCYCredit2IB"
        '
        'CONTAINER_TYPECredit2IB
        '
        Me.CONTAINER_TYPECredit2IB.HeaderText = "Type"
        Me.CONTAINER_TYPECredit2IB.Name = "CONTAINER_TYPECredit2IB"
        '
        'QuantityCredit2IB
        '
        Me.QuantityCredit2IB.HeaderText = "Quantity"
        Me.QuantityCredit2IB.Name = "QuantityCredit2IB"
        '
        'UnitPriceCredit2IB
        '
        Me.UnitPriceCredit2IB.HeaderText = "Unit Price"
        Me.UnitPriceCredit2IB.Name = "UnitPriceCredit2IB"
        '
        'PricetruocthueCredit2IB
        '
        Me.PricetruocthueCredit2IB.HeaderText = "Price (Before TAX)"
        Me.PricetruocthueCredit2IB.Name = "PricetruocthueCredit2IB"
        '
        'taxpriceCredit2IB
        '
        Me.taxpriceCredit2IB.HeaderText = "TAX"
        Me.taxpriceCredit2IB.Name = "taxpriceCredit2IB"
        '
        'tigiacredit2IB
        '
        Me.tigiacredit2IB.HeaderText = "Ex. rate"
        Me.tigiacredit2IB.Name = "tigiacredit2IB"
        '
        'PriceCredit2IB
        '
        Me.PriceCredit2IB.HeaderText = "Price (VND) (Include VAT)"
        Me.PriceCredit2IB.Name = "PriceCredit2IB"
        '
        'NoteCredit2IB
        '
        Me.NoteCredit2IB.HeaderText = "Note"
        Me.NoteCredit2IB.Name = "NoteCredit2IB"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(329, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 322
        Me.Label3.Text = "Tổng số tiền VND :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(18, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 319
        Me.Label4.Text = "Tổng số tiền USD :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'txtsum2VND
        '
        Me.txtsum2VND.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsum2VND.ForeColor = System.Drawing.Color.Maroon
        Me.txtsum2VND.Location = New System.Drawing.Point(429, 17)
        Me.txtsum2VND.Name = "txtsum2VND"
        Me.txtsum2VND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsum2VND.Size = New System.Drawing.Size(193, 24)
        Me.txtsum2VND.TabIndex = 321
        Me.txtsum2VND.Visible = False
        '
        'txtsum2USD
        '
        Me.txtsum2USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsum2USD.ForeColor = System.Drawing.Color.Maroon
        Me.txtsum2USD.Location = New System.Drawing.Point(118, 17)
        Me.txtsum2USD.Name = "txtsum2USD"
        Me.txtsum2USD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsum2USD.Size = New System.Drawing.Size(193, 24)
        Me.txtsum2USD.TabIndex = 320
        Me.txtsum2USD.Visible = False
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.dgdStatement)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1137, 356)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'dgdStatement
        '
        Me.dgdStatement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdStatement.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgdStatement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdStatement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.Ref, Me.House, Me.Master, Me.ETD, Me.Customer, Me.VesselVoy, Me.tigiadebit_, Me.tigiacredit_, Me.Credit, Me.CreditVND, Me.DateCredit, Me.Debit, Me.DebitVND, Me.DateDebit, Me.DateHoadonDebit, Me.Remarks, Me.Remarks_Lo, Me.Profit, Me.ProfitVND, Me.curr})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdStatement.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgdStatement.Location = New System.Drawing.Point(3, 3)
        Me.dgdStatement.Name = "dgdStatement"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdStatement.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgdStatement.Size = New System.Drawing.Size(1160, 381)
        Me.dgdStatement.TabIndex = 117
        Me.dgdStatement.Visible = False
        '
        'No
        '
        Me.No.HeaderText = "No."
        Me.No.Name = "No"
        '
        'Ref
        '
        Me.Ref.HeaderText = "Ref"
        Me.Ref.Name = "Ref"
        '
        'House
        '
        Me.House.HeaderText = "HB/L-HAWB"
        Me.House.Name = "House"
        '
        'Master
        '
        Me.Master.HeaderText = "MB/L-MAWB"
        Me.Master.Name = "Master"
        '
        'ETD
        '
        Me.ETD.HeaderText = "Date (ETD/ETA)"
        Me.ETD.Name = "ETD"
        '
        'Customer
        '
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        '
        'VesselVoy
        '
        Me.VesselVoy.HeaderText = "Vessl/Voy"
        Me.VesselVoy.Name = "VesselVoy"
        Me.VesselVoy.Visible = False
        '
        'tigiadebit_
        '
        Me.tigiadebit_.HeaderText = "Ex.rate debit"
        Me.tigiadebit_.Name = "tigiadebit_"
        '
        'tigiacredit_
        '
        Me.tigiacredit_.HeaderText = "Ex. rate credit"
        Me.tigiacredit_.Name = "tigiacredit_"
        '
        'Credit
        '
        Me.Credit.HeaderText = "Credit (-)"
        Me.Credit.Name = "Credit"
        '
        'CreditVND
        '
        Me.CreditVND.HeaderText = "Credit - (VND)"
        Me.CreditVND.Name = "CreditVND"
        '
        'DateCredit
        '
        Me.DateCredit.HeaderText = "Date Paid"
        Me.DateCredit.Name = "DateCredit"
        '
        'Debit
        '
        Me.Debit.HeaderText = "Debit (+)"
        Me.Debit.Name = "Debit"
        '
        'DebitVND
        '
        Me.DebitVND.HeaderText = "Debit + (VND)"
        Me.DebitVND.Name = "DebitVND"
        '
        'DateDebit
        '
        Me.DateDebit.HeaderText = "Date Received"
        Me.DateDebit.Name = "DateDebit"
        '
        'DateHoadonDebit
        '
        Me.DateHoadonDebit.HeaderText = "Date INV."
        Me.DateHoadonDebit.Name = "DateHoadonDebit"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Note"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Visible = False
        '
        'Remarks_Lo
        '
        Me.Remarks_Lo.HeaderText = "Remarks"
        Me.Remarks_Lo.Name = "Remarks_Lo"
        '
        'Profit
        '
        Me.Profit.HeaderText = "Profit"
        Me.Profit.Name = "Profit"
        '
        'ProfitVND
        '
        Me.ProfitVND.HeaderText = "Profit VND"
        Me.ProfitVND.Name = "ProfitVND"
        '
        'curr
        '
        Me.curr.HeaderText = "Currency"
        Me.curr.Name = "curr"
        Me.curr.Visible = False
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.dgdTotal)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(1137, 356)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'dgdTotal
        '
        Me.dgdTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgdTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdTotal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.customer_, Me.ref_, Me.debit_, Me.debitvnd_, Me.credit_, Me.creditvnd_})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdTotal.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgdTotal.Location = New System.Drawing.Point(3, 3)
        Me.dgdTotal.Name = "dgdTotal"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdTotal.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgdTotal.Size = New System.Drawing.Size(1160, 381)
        Me.dgdTotal.TabIndex = 118
        Me.dgdTotal.Visible = False
        '
        'customer_
        '
        Me.customer_.HeaderText = "Customer"
        Me.customer_.Name = "customer_"
        '
        'ref_
        '
        Me.ref_.HeaderText = "Ref No."
        Me.ref_.Name = "ref_"
        '
        'debit_
        '
        Me.debit_.HeaderText = "Debit (+)"
        Me.debit_.Name = "debit_"
        '
        'debitvnd_
        '
        Me.debitvnd_.HeaderText = "Debit + (VND)"
        Me.debitvnd_.Name = "debitvnd_"
        '
        'credit_
        '
        Me.credit_.HeaderText = "Credit (-)"
        Me.credit_.Name = "credit_"
        '
        'creditvnd_
        '
        Me.creditvnd_.HeaderText = "Credit - (VND)"
        Me.creditvnd_.Name = "creditvnd_"
        '
        'txtFreezeCol
        '
        Me.txtFreezeCol.Location = New System.Drawing.Point(625, 83)
        Me.txtFreezeCol.Name = "txtFreezeCol"
        Me.txtFreezeCol.Size = New System.Drawing.Size(45, 20)
        Me.txtFreezeCol.TabIndex = 336
        '
        'GroupBox2
        '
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
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(507, 98)
        Me.GroupBox2.TabIndex = 341
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lọc theo khách hàng"
        '
        'chkFromTo
        '
        Me.chkFromTo.AutoSize = True
        Me.chkFromTo.Location = New System.Drawing.Point(6, 68)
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
        Me.Button2.Location = New System.Drawing.Point(421, 69)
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
        Me.cmdCancel.Location = New System.Drawing.Point(340, 69)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 122
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'TXTSUMUSD
        '
        Me.TXTSUMUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSUMUSD.ForeColor = System.Drawing.Color.Maroon
        Me.TXTSUMUSD.Location = New System.Drawing.Point(625, 48)
        Me.TXTSUMUSD.Name = "TXTSUMUSD"
        Me.TXTSUMUSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTSUMUSD.Size = New System.Drawing.Size(193, 24)
        Me.TXTSUMUSD.TabIndex = 342
        Me.TXTSUMUSD.Visible = False
        '
        'TXTSUMVND
        '
        Me.TXTSUMVND.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSUMVND.ForeColor = System.Drawing.Color.Maroon
        Me.TXTSUMVND.Location = New System.Drawing.Point(625, 11)
        Me.TXTSUMVND.Name = "TXTSUMVND"
        Me.TXTSUMVND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTSUMVND.Size = New System.Drawing.Size(193, 24)
        Me.TXTSUMVND.TabIndex = 343
        Me.TXTSUMVND.Visible = False
        '
        'frmBaocaoDebitCreditStatementLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1175, 521)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdstatement)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtFreezeRow)
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.txtFreezeCol)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TXTSUMUSD)
        Me.Controls.Add(Me.TXTSUMVND)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBaocaoDebitCreditStatementLog"
        Me.Text = "Statement Log"
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgData2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        CType(Me.dgData4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.dgData6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        CType(Me.dgdTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

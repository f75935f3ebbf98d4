Partial Class frmCantruCongnoNhapXuat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCantruCongnoNhapXuat))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtsum1VND = New System.Windows.Forms.TextBox
        Me.txtsum1USD = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgData = New System.Windows.Forms.DataGridView
        Me.PayCheckDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.taxpricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgData1 = New System.Windows.Forms.DataGridView
        Me.PayCheckDebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemsdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantitydebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceDebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricetruocthuedebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpricedebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricedebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgData2 = New System.Windows.Forms.DataGridView
        Me.PayCheckCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.taxpriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.dgData3 = New System.Windows.Forms.DataGridView
        Me.PayCheckCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditNo3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPECredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricetruocthueCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpriceCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit3 = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.dgData4 = New System.Windows.Forms.DataGridView
        Me.PayCheckIBDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.PricedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.dgData5 = New System.Windows.Forms.DataGridView
        Me.PayCheckDebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitNo1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDdebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Itemsdebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYdebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPEdebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantitydebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceDebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricetruocthuedebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpricedebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricedebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notedebit1IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.dgData6 = New System.Windows.Forms.DataGridView
        Me.PayCheckCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.PriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.dgData7 = New System.Windows.Forms.DataGridView
        Me.PayCheckCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhachhang3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FileNo3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billnophu3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_of_issue3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleName3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditNo3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPECredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricetruocthueCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpriceCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit3IB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtsum2VND = New System.Windows.Forms.TextBox
        Me.txtsum2USD = New System.Windows.Forms.TextBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.dgdStatement = New System.Windows.Forms.DataGridView
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Master = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.House = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VesselVoy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.curr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TXTSUMVND = New System.Windows.Forms.TextBox
        Me.TXTSUMUSD = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdstatement = New System.Windows.Forms.Button
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.dgdTotal = New System.Windows.Forms.DataGridView
        Me.customer_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debitvnd_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.credit_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.creditvnd_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgData1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgData2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgData3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.dgData4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.dgData5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.dgData6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.dgData7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.dgdTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtsum1VND)
        Me.GroupBox1.Controls.Add(Me.txtsum1USD)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(982, 437)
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
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(6, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(970, 382)
        Me.TabControl1.TabIndex = 309
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgData)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(962, 356)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Debit (USD)"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgData
        '
        Me.dgData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckDebit, Me.bl_id, Me.tenkhachhang, Me.FileNo, Me.billno, Me.billnophu, Me.date_of_issue, Me.SaleName, Me.DebitNo, Me.CustomerIDdebit, Me.Itemsdebit, Me.CURRENCYdebit, Me.CONTAINER_TYPEdebit, Me.Quantitydebit, Me.UnitPriceDebit, Me.Pricetruocthuedebit, Me.taxpricedebit, Me.Pricedebit, Me.Notedebit})
        Me.dgData.Location = New System.Drawing.Point(15, 6)
        Me.dgData.Name = "dgData"
        Me.dgData.Size = New System.Drawing.Size(941, 344)
        Me.dgData.TabIndex = 116
        '
        'PayCheckDebit
        '
        Me.PayCheckDebit.HeaderText = "Payment"
        Me.PayCheckDebit.Name = "PayCheckDebit"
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
        'taxpricedebit
        '
        Me.taxpricedebit.HeaderText = "TAX"
        Me.taxpricedebit.Name = "taxpricedebit"
        '
        'Pricedebit
        '
        Me.Pricedebit.HeaderText = "Price"
        Me.Pricedebit.Name = "Pricedebit"
        '
        'Notedebit
        '
        Me.Notedebit.HeaderText = "Note"
        Me.Notedebit.Name = "Notedebit"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgData1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(962, 356)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Debit (VND)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgData1
        '
        Me.dgData1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckDebit1, Me.bl_id1, Me.tenkhachhang1, Me.FileNo1, Me.billno1, Me.billnophu1, Me.date_of_issue1, Me.SaleName1, Me.DebitNo1, Me.CustomerIDdebit1, Me.Itemsdebit1, Me.CURRENCYdebit1, Me.CONTAINER_TYPEdebit1, Me.Quantitydebit1, Me.UnitPriceDebit1, Me.Pricetruocthuedebit1, Me.taxpricedebit1, Me.Pricedebit1, Me.Notedebit1})
        Me.dgData1.Location = New System.Drawing.Point(11, 6)
        Me.dgData1.Name = "dgData1"
        Me.dgData1.Size = New System.Drawing.Size(941, 344)
        Me.dgData1.TabIndex = 117
        '
        'PayCheckDebit1
        '
        Me.PayCheckDebit1.DataPropertyName = "PayCheckDebit"
        Me.PayCheckDebit1.HeaderText = "Payment"
        Me.PayCheckDebit1.Name = "PayCheckDebit1"
        '
        'bl_id1
        '
        Me.bl_id1.DataPropertyName = "bl_id"
        Me.bl_id1.HeaderText = "bl_id"
        Me.bl_id1.Name = "bl_id1"
        Me.bl_id1.Visible = False
        '
        'tenkhachhang1
        '
        Me.tenkhachhang1.DataPropertyName = "tenkhachhang"
        Me.tenkhachhang1.HeaderText = "Customer"
        Me.tenkhachhang1.Name = "tenkhachhang1"
        '
        'FileNo1
        '
        Me.FileNo1.DataPropertyName = "FileNo"
        Me.FileNo1.HeaderText = "File No./Ref No."
        Me.FileNo1.Name = "FileNo1"
        '
        'billno1
        '
        Me.billno1.DataPropertyName = "billno"
        Me.billno1.HeaderText = "MBL-MAWB"
        Me.billno1.Name = "billno1"
        '
        'billnophu1
        '
        Me.billnophu1.DataPropertyName = "billnophu"
        Me.billnophu1.HeaderText = "HBL-HAWB"
        Me.billnophu1.Name = "billnophu1"
        '
        'date_of_issue1
        '
        Me.date_of_issue1.DataPropertyName = "date_of_issue"
        Me.date_of_issue1.HeaderText = "ETD"
        Me.date_of_issue1.Name = "date_of_issue1"
        '
        'SaleName1
        '
        Me.SaleName1.DataPropertyName = "SaleName"
        Me.SaleName1.HeaderText = "Sale Code"
        Me.SaleName1.Name = "SaleName1"
        '
        'DebitNo1
        '
        Me.DebitNo1.DataPropertyName = "DebitNo"
        Me.DebitNo1.HeaderText = "Debit No."
        Me.DebitNo1.Name = "DebitNo1"
        '
        'CustomerIDdebit1
        '
        Me.CustomerIDdebit1.DataPropertyName = "CustomerIDdebit"
        Me.CustomerIDdebit1.HeaderText = "CustomerIDdebit"
        Me.CustomerIDdebit1.Name = "CustomerIDdebit1"
        Me.CustomerIDdebit1.Visible = False
        '
        'Itemsdebit1
        '
        Me.Itemsdebit1.DataPropertyName = "Itemsdebit"
        Me.Itemsdebit1.HeaderText = "Items"
        Me.Itemsdebit1.Name = "Itemsdebit1"
        '
        'CURRENCYdebit1
        '
        Me.CURRENCYdebit1.DataPropertyName = "CURRENCYdebit"
        Me.CURRENCYdebit1.HeaderText = "Currency"
        Me.CURRENCYdebit1.Name = "CURRENCYdebit1"
        '
        'CONTAINER_TYPEdebit1
        '
        Me.CONTAINER_TYPEdebit1.DataPropertyName = "CONTAINER_TYPEdebit"
        Me.CONTAINER_TYPEdebit1.HeaderText = "Type"
        Me.CONTAINER_TYPEdebit1.Name = "CONTAINER_TYPEdebit1"
        '
        'Quantitydebit1
        '
        Me.Quantitydebit1.DataPropertyName = "Quantitydebit"
        Me.Quantitydebit1.HeaderText = "Quantity"
        Me.Quantitydebit1.Name = "Quantitydebit1"
        '
        'UnitPriceDebit1
        '
        Me.UnitPriceDebit1.DataPropertyName = "UnitPriceDebit"
        Me.UnitPriceDebit1.HeaderText = "Unit Price"
        Me.UnitPriceDebit1.Name = "UnitPriceDebit1"
        '
        'Pricetruocthuedebit1
        '
        Me.Pricetruocthuedebit1.DataPropertyName = "Pricetruocthuedebit"
        Me.Pricetruocthuedebit1.HeaderText = "Price (Before TAX)"
        Me.Pricetruocthuedebit1.Name = "Pricetruocthuedebit1"
        '
        'taxpricedebit1
        '
        Me.taxpricedebit1.DataPropertyName = "taxpricedebit"
        Me.taxpricedebit1.HeaderText = "TAX"
        Me.taxpricedebit1.Name = "taxpricedebit1"
        '
        'Pricedebit1
        '
        Me.Pricedebit1.DataPropertyName = "Pricedebit"
        Me.Pricedebit1.HeaderText = "Price"
        Me.Pricedebit1.Name = "Pricedebit1"
        '
        'Notedebit1
        '
        Me.Notedebit1.DataPropertyName = "Notedebit"
        Me.Notedebit1.HeaderText = "Note"
        Me.Notedebit1.Name = "Notedebit1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgData2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(962, 356)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credit (USD)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgData2
        '
        Me.dgData2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit2, Me.bl_id2, Me.tenkhachhang2, Me.FileNo2, Me.billno2, Me.billnophu2, Me.date_of_issue2, Me.SaleName2, Me.CreditNo2, Me.CustomerIDCredit2, Me.ItemsCredit2, Me.CURRENCYCredit2, Me.CONTAINER_TYPECredit2, Me.QuantityCredit2, Me.UnitPriceCredit2, Me.PricetruocthueCredit2, Me.taxpriceCredit2, Me.PriceCredit2, Me.NoteCredit2})
        Me.dgData2.Location = New System.Drawing.Point(11, 6)
        Me.dgData2.Name = "dgData2"
        Me.dgData2.Size = New System.Drawing.Size(941, 344)
        Me.dgData2.TabIndex = 118
        '
        'PayCheckCredit2
        '
        Me.PayCheckCredit2.HeaderText = "Payment"
        Me.PayCheckCredit2.Name = "PayCheckCredit2"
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
        'taxpriceCredit2
        '
        Me.taxpriceCredit2.HeaderText = "TAX"
        Me.taxpriceCredit2.Name = "taxpriceCredit2"
        '
        'PriceCredit2
        '
        Me.PriceCredit2.HeaderText = "Price"
        Me.PriceCredit2.Name = "PriceCredit2"
        '
        'NoteCredit2
        '
        Me.NoteCredit2.HeaderText = "Note"
        Me.NoteCredit2.Name = "NoteCredit2"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgData3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(962, 356)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Credit (VND)"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgData3
        '
        Me.dgData3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit3, Me.bl_id3, Me.tenkhachhang3, Me.FileNo3, Me.billno3, Me.billnophu3, Me.date_of_issue3, Me.SaleName3, Me.CreditNo3, Me.CustomerIDCredit3, Me.ItemsCredit3, Me.CURRENCYCredit3, Me.CONTAINER_TYPECredit3, Me.QuantityCredit3, Me.UnitPriceCredit3, Me.PricetruocthueCredit3, Me.taxpriceCredit3, Me.PriceCredit3, Me.NoteCredit3})
        Me.dgData3.Location = New System.Drawing.Point(11, 6)
        Me.dgData3.Name = "dgData3"
        Me.dgData3.Size = New System.Drawing.Size(941, 344)
        Me.dgData3.TabIndex = 118
        '
        'PayCheckCredit3
        '
        Me.PayCheckCredit3.HeaderText = "Payment"
        Me.PayCheckCredit3.Name = "PayCheckCredit3"
        '
        'bl_id3
        '
        Me.bl_id3.HeaderText = "bl_id"
        Me.bl_id3.Name = "bl_id3"
        Me.bl_id3.Visible = False
        '
        'tenkhachhang3
        '
        Me.tenkhachhang3.HeaderText = "Customer"
        Me.tenkhachhang3.Name = "tenkhachhang3"
        '
        'FileNo3
        '
        Me.FileNo3.HeaderText = "File No./Ref No."
        Me.FileNo3.Name = "FileNo3"
        '
        'billno3
        '
        Me.billno3.HeaderText = "MBL-MAWB"
        Me.billno3.Name = "billno3"
        '
        'billnophu3
        '
        Me.billnophu3.HeaderText = "HBL-HAWB"
        Me.billnophu3.Name = "billnophu3"
        '
        'date_of_issue3
        '
        Me.date_of_issue3.HeaderText = "ETD"
        Me.date_of_issue3.Name = "date_of_issue3"
        '
        'SaleName3
        '
        Me.SaleName3.HeaderText = "Sale Code"
        Me.SaleName3.Name = "SaleName3"
        '
        'CreditNo3
        '
        Me.CreditNo3.HeaderText = "Debit No."
        Me.CreditNo3.Name = "CreditNo3"
        '
        'CustomerIDCredit3
        '
        Me.CustomerIDCredit3.HeaderText = "CustomerIDdebit"
        Me.CustomerIDCredit3.Name = "CustomerIDCredit3"
        Me.CustomerIDCredit3.Visible = False
        '
        'ItemsCredit3
        '
        Me.ItemsCredit3.HeaderText = "Items"
        Me.ItemsCredit3.Name = "ItemsCredit3"
        '
        'CURRENCYCredit3
        '
        Me.CURRENCYCredit3.HeaderText = "Currency"
        Me.CURRENCYCredit3.Name = "CURRENCYCredit3"
        '
        'CONTAINER_TYPECredit3
        '
        Me.CONTAINER_TYPECredit3.HeaderText = "Type"
        Me.CONTAINER_TYPECredit3.Name = "CONTAINER_TYPECredit3"
        '
        'QuantityCredit3
        '
        Me.QuantityCredit3.HeaderText = "Quantity"
        Me.QuantityCredit3.Name = "QuantityCredit3"
        '
        'UnitPriceCredit3
        '
        Me.UnitPriceCredit3.HeaderText = "Unit Price"
        Me.UnitPriceCredit3.Name = "UnitPriceCredit3"
        '
        'PricetruocthueCredit3
        '
        Me.PricetruocthueCredit3.HeaderText = "Price (Before TAX)"
        Me.PricetruocthueCredit3.Name = "PricetruocthueCredit3"
        '
        'taxpriceCredit3
        '
        Me.taxpriceCredit3.HeaderText = "TAX"
        Me.taxpriceCredit3.Name = "taxpriceCredit3"
        '
        'PriceCredit3
        '
        Me.PriceCredit3.HeaderText = "Price"
        Me.PriceCredit3.Name = "PriceCredit3"
        '
        'NoteCredit3
        '
        Me.NoteCredit3.HeaderText = "Note"
        Me.NoteCredit3.Name = "NoteCredit3"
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
        Me.GroupBox2.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(507, 98)
        Me.GroupBox2.TabIndex = 308
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lọc theo khách hàng"
        '
        'chkFromTo
        '
        Me.chkFromTo.AutoSize = True
        Me.chkFromTo.Location = New System.Drawing.Point(93, 71)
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
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Location = New System.Drawing.Point(12, 115)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(1006, 475)
        Me.TabControl3.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(998, 449)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Công nợ Hàng xuất"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(998, 449)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Công nợ Hàng nhập"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TabControl2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtsum2VND)
        Me.GroupBox3.Controls.Add(Me.txtsum2USD)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(986, 425)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Inbound"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Location = New System.Drawing.Point(6, 47)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(970, 372)
        Me.TabControl2.TabIndex = 323
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dgData4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(962, 346)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Debit (USD)"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dgData4
        '
        Me.dgData4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckIBDebit, Me.bl_idIB, Me.tenkhachhangIB, Me.FileNoIB, Me.billnoIB, Me.billnophuIB, Me.date_of_issueIB, Me.SaleNameIB, Me.DebitNoIB, Me.CustomerIDdebitIB, Me.ItemsdebitIB, Me.CURRENCYdebitIB, Me.CONTAINER_TYPEdebitIB, Me.QuantitydebitIB, Me.UnitPriceDebitIB, Me.PricetruocthuedebitIB, Me.taxpricedebitIB, Me.PricedebitIB, Me.NotedebitIB})
        Me.dgData4.Location = New System.Drawing.Point(15, 6)
        Me.dgData4.Name = "dgData4"
        Me.dgData4.Size = New System.Drawing.Size(941, 334)
        Me.dgData4.TabIndex = 116
        '
        'PayCheckIBDebit
        '
        Me.PayCheckIBDebit.HeaderText = "Payment"
        Me.PayCheckIBDebit.Name = "PayCheckIBDebit"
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
        'PricedebitIB
        '
        Me.PricedebitIB.HeaderText = "Price"
        Me.PricedebitIB.Name = "PricedebitIB"
        '
        'NotedebitIB
        '
        Me.NotedebitIB.HeaderText = "Note"
        Me.NotedebitIB.Name = "NotedebitIB"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.dgData5)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(962, 346)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Debit (VND)"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'dgData5
        '
        Me.dgData5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckDebit1IB, Me.bl_id1IB, Me.tenkhachhang1IB, Me.FileNo1IB, Me.billno1IB, Me.billnophu1IB, Me.date_of_issue1IB, Me.SaleName1IB, Me.DebitNo1IB, Me.CustomerIDdebit1IB, Me.Itemsdebit1IB, Me.CURRENCYdebit1IB, Me.CONTAINER_TYPEdebit1IB, Me.Quantitydebit1IB, Me.UnitPriceDebit1IB, Me.Pricetruocthuedebit1IB, Me.taxpricedebit1IB, Me.Pricedebit1IB, Me.Notedebit1IB})
        Me.dgData5.Location = New System.Drawing.Point(11, 6)
        Me.dgData5.Name = "dgData5"
        Me.dgData5.Size = New System.Drawing.Size(941, 334)
        Me.dgData5.TabIndex = 117
        '
        'PayCheckDebit1IB
        '
        Me.PayCheckDebit1IB.DataPropertyName = "PayCheckDebit"
        Me.PayCheckDebit1IB.HeaderText = "Payment"
        Me.PayCheckDebit1IB.Name = "PayCheckDebit1IB"
        '
        'bl_id1IB
        '
        Me.bl_id1IB.DataPropertyName = "bl_id"
        Me.bl_id1IB.HeaderText = "bl_id"
        Me.bl_id1IB.Name = "bl_id1IB"
        Me.bl_id1IB.Visible = False
        '
        'tenkhachhang1IB
        '
        Me.tenkhachhang1IB.DataPropertyName = "tenkhachhang"
        Me.tenkhachhang1IB.HeaderText = "Customer"
        Me.tenkhachhang1IB.Name = "tenkhachhang1IB"
        '
        'FileNo1IB
        '
        Me.FileNo1IB.DataPropertyName = "FileNo"
        Me.FileNo1IB.HeaderText = "File No./Ref No."
        Me.FileNo1IB.Name = "FileNo1IB"
        '
        'billno1IB
        '
        Me.billno1IB.DataPropertyName = "billno"
        Me.billno1IB.HeaderText = "MBL"
        Me.billno1IB.Name = "billno1IB"
        '
        'billnophu1IB
        '
        Me.billnophu1IB.DataPropertyName = "billnophu"
        Me.billnophu1IB.HeaderText = "HBL"
        Me.billnophu1IB.Name = "billnophu1IB"
        '
        'date_of_issue1IB
        '
        Me.date_of_issue1IB.DataPropertyName = "date_of_issue"
        Me.date_of_issue1IB.HeaderText = "ETA"
        Me.date_of_issue1IB.Name = "date_of_issue1IB"
        '
        'SaleName1IB
        '
        Me.SaleName1IB.DataPropertyName = "SaleName"
        Me.SaleName1IB.HeaderText = "Sale Code"
        Me.SaleName1IB.Name = "SaleName1IB"
        '
        'DebitNo1IB
        '
        Me.DebitNo1IB.DataPropertyName = "DebitNo"
        Me.DebitNo1IB.HeaderText = "Debit No."
        Me.DebitNo1IB.Name = "DebitNo1IB"
        '
        'CustomerIDdebit1IB
        '
        Me.CustomerIDdebit1IB.DataPropertyName = "CustomerIDdebit"
        Me.CustomerIDdebit1IB.HeaderText = "CustomerIDdebit"
        Me.CustomerIDdebit1IB.Name = "CustomerIDdebit1IB"
        Me.CustomerIDdebit1IB.Visible = False
        '
        'Itemsdebit1IB
        '
        Me.Itemsdebit1IB.DataPropertyName = "Itemsdebit"
        Me.Itemsdebit1IB.HeaderText = "Items"
        Me.Itemsdebit1IB.Name = "Itemsdebit1IB"
        '
        'CURRENCYdebit1IB
        '
        Me.CURRENCYdebit1IB.DataPropertyName = "CURRENCYdebit"
        Me.CURRENCYdebit1IB.HeaderText = "Currency"
        Me.CURRENCYdebit1IB.Name = "CURRENCYdebit1IB"
        '
        'CONTAINER_TYPEdebit1IB
        '
        Me.CONTAINER_TYPEdebit1IB.DataPropertyName = "CONTAINER_TYPEdebit"
        Me.CONTAINER_TYPEdebit1IB.HeaderText = "Type"
        Me.CONTAINER_TYPEdebit1IB.Name = "CONTAINER_TYPEdebit1IB"
        '
        'Quantitydebit1IB
        '
        Me.Quantitydebit1IB.DataPropertyName = "Quantitydebit"
        Me.Quantitydebit1IB.HeaderText = "Quantity"
        Me.Quantitydebit1IB.Name = "Quantitydebit1IB"
        '
        'UnitPriceDebit1IB
        '
        Me.UnitPriceDebit1IB.DataPropertyName = "UnitPriceDebit"
        Me.UnitPriceDebit1IB.HeaderText = "Unit Price"
        Me.UnitPriceDebit1IB.Name = "UnitPriceDebit1IB"
        '
        'Pricetruocthuedebit1IB
        '
        Me.Pricetruocthuedebit1IB.DataPropertyName = "Pricetruocthuedebit"
        Me.Pricetruocthuedebit1IB.HeaderText = "Price (Before TAX)"
        Me.Pricetruocthuedebit1IB.Name = "Pricetruocthuedebit1IB"
        '
        'taxpricedebit1IB
        '
        Me.taxpricedebit1IB.DataPropertyName = "taxpricedebit"
        Me.taxpricedebit1IB.HeaderText = "TAX"
        Me.taxpricedebit1IB.Name = "taxpricedebit1IB"
        '
        'Pricedebit1IB
        '
        Me.Pricedebit1IB.DataPropertyName = "Pricedebit"
        Me.Pricedebit1IB.HeaderText = "Price"
        Me.Pricedebit1IB.Name = "Pricedebit1IB"
        '
        'Notedebit1IB
        '
        Me.Notedebit1IB.DataPropertyName = "Notedebit"
        Me.Notedebit1IB.HeaderText = "Note"
        Me.Notedebit1IB.Name = "Notedebit1IB"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.dgData6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(962, 346)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "Credit (USD)"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'dgData6
        '
        Me.dgData6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit2IB, Me.bl_id2IB, Me.tenkhachhang2IB, Me.FileNo2IB, Me.billno2IB, Me.billnophu2IB, Me.date_of_issue2IB, Me.SaleName2IB, Me.CreditNo2IB, Me.CustomerIDCredit2IB, Me.ItemsCredit2IB, Me.CURRENCYCredit2IB, Me.CONTAINER_TYPECredit2IB, Me.QuantityCredit2IB, Me.UnitPriceCredit2IB, Me.PricetruocthueCredit2IB, Me.taxpriceCredit2IB, Me.PriceCredit2IB, Me.NoteCredit2IB})
        Me.dgData6.Location = New System.Drawing.Point(11, 6)
        Me.dgData6.Name = "dgData6"
        Me.dgData6.Size = New System.Drawing.Size(941, 334)
        Me.dgData6.TabIndex = 118
        '
        'PayCheckCredit2IB
        '
        Me.PayCheckCredit2IB.HeaderText = "Payment"
        Me.PayCheckCredit2IB.Name = "PayCheckCredit2IB"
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
        'PriceCredit2IB
        '
        Me.PriceCredit2IB.HeaderText = "Price"
        Me.PriceCredit2IB.Name = "PriceCredit2IB"
        '
        'NoteCredit2IB
        '
        Me.NoteCredit2IB.HeaderText = "Note"
        Me.NoteCredit2IB.Name = "NoteCredit2IB"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.dgData7)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(962, 346)
        Me.TabPage10.TabIndex = 3
        Me.TabPage10.Text = "Credit (VND)"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'dgData7
        '
        Me.dgData7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit3IB, Me.bl_id3IB, Me.tenkhachhang3IB, Me.FileNo3IB, Me.billno3IB, Me.billnophu3IB, Me.date_of_issue3IB, Me.SaleName3IB, Me.CreditNo3IB, Me.CustomerIDCredit3IB, Me.ItemsCredit3IB, Me.CURRENCYCredit3IB, Me.CONTAINER_TYPECredit3IB, Me.QuantityCredit3IB, Me.UnitPriceCredit3IB, Me.PricetruocthueCredit3IB, Me.taxpriceCredit3IB, Me.PriceCredit3IB, Me.NoteCredit3IB})
        Me.dgData7.Location = New System.Drawing.Point(11, 6)
        Me.dgData7.Name = "dgData7"
        Me.dgData7.Size = New System.Drawing.Size(941, 334)
        Me.dgData7.TabIndex = 118
        '
        'PayCheckCredit3IB
        '
        Me.PayCheckCredit3IB.HeaderText = "Payment"
        Me.PayCheckCredit3IB.Name = "PayCheckCredit3IB"
        '
        'bl_id3IB
        '
        Me.bl_id3IB.HeaderText = "bl_id"
        Me.bl_id3IB.Name = "bl_id3IB"
        Me.bl_id3IB.Visible = False
        '
        'tenkhachhang3IB
        '
        Me.tenkhachhang3IB.HeaderText = "Customer"
        Me.tenkhachhang3IB.Name = "tenkhachhang3IB"
        '
        'FileNo3IB
        '
        Me.FileNo3IB.HeaderText = "File No./Ref No."
        Me.FileNo3IB.Name = "FileNo3IB"
        '
        'billno3IB
        '
        Me.billno3IB.HeaderText = "MBL"
        Me.billno3IB.Name = "billno3IB"
        '
        'billnophu3IB
        '
        Me.billnophu3IB.HeaderText = "HBL"
        Me.billnophu3IB.Name = "billnophu3IB"
        '
        'date_of_issue3IB
        '
        Me.date_of_issue3IB.HeaderText = "ETA"
        Me.date_of_issue3IB.Name = "date_of_issue3IB"
        '
        'SaleName3IB
        '
        Me.SaleName3IB.HeaderText = "Sale Code"
        Me.SaleName3IB.Name = "SaleName3IB"
        '
        'CreditNo3IB
        '
        Me.CreditNo3IB.HeaderText = "Debit No."
        Me.CreditNo3IB.Name = "CreditNo3IB"
        '
        'CustomerIDCredit3IB
        '
        Me.CustomerIDCredit3IB.HeaderText = "CustomerIDdebit"
        Me.CustomerIDCredit3IB.Name = "CustomerIDCredit3IB"
        Me.CustomerIDCredit3IB.Visible = False
        '
        'ItemsCredit3IB
        '
        Me.ItemsCredit3IB.HeaderText = "Items"
        Me.ItemsCredit3IB.Name = "ItemsCredit3IB"
        '
        'CURRENCYCredit3IB
        '
        Me.CURRENCYCredit3IB.HeaderText = "Currency"
        Me.CURRENCYCredit3IB.Name = "CURRENCYCredit3IB"
        '
        'CONTAINER_TYPECredit3IB
        '
        Me.CONTAINER_TYPECredit3IB.HeaderText = "Type"
        Me.CONTAINER_TYPECredit3IB.Name = "CONTAINER_TYPECredit3IB"
        '
        'QuantityCredit3IB
        '
        Me.QuantityCredit3IB.HeaderText = "Quantity"
        Me.QuantityCredit3IB.Name = "QuantityCredit3IB"
        '
        'UnitPriceCredit3IB
        '
        Me.UnitPriceCredit3IB.HeaderText = "Unit Price"
        Me.UnitPriceCredit3IB.Name = "UnitPriceCredit3IB"
        '
        'PricetruocthueCredit3IB
        '
        Me.PricetruocthueCredit3IB.HeaderText = "Price (Before TAX)"
        Me.PricetruocthueCredit3IB.Name = "PricetruocthueCredit3IB"
        '
        'taxpriceCredit3IB
        '
        Me.taxpriceCredit3IB.HeaderText = "TAX"
        Me.taxpriceCredit3IB.Name = "taxpriceCredit3IB"
        '
        'PriceCredit3IB
        '
        Me.PriceCredit3IB.HeaderText = "Price"
        Me.PriceCredit3IB.Name = "PriceCredit3IB"
        '
        'NoteCredit3IB
        '
        Me.NoteCredit3IB.HeaderText = "Note"
        Me.NoteCredit3IB.Name = "NoteCredit3IB"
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
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.dgdStatement)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(998, 449)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "Statement"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'dgdStatement
        '
        Me.dgdStatement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgdStatement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdStatement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Customer, Me.Ref, Me.Master, Me.House, Me.ETD, Me.VesselVoy, Me.Remarks, Me.Debit, Me.DebitVND, Me.Credit, Me.CreditVND, Me.curr})
        Me.dgdStatement.Location = New System.Drawing.Point(14, 19)
        Me.dgdStatement.Name = "dgdStatement"
        Me.dgdStatement.Size = New System.Drawing.Size(981, 415)
        Me.dgdStatement.TabIndex = 117
        '
        'Customer
        '
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        '
        'Ref
        '
        Me.Ref.HeaderText = "Ref"
        Me.Ref.Name = "Ref"
        '
        'Master
        '
        Me.Master.HeaderText = "MB/L-MAWB"
        Me.Master.Name = "Master"
        '
        'House
        '
        Me.House.HeaderText = "HB/L-HAWB"
        Me.House.Name = "House"
        '
        'ETD
        '
        Me.ETD.HeaderText = "Date (ETD/ETA)"
        Me.ETD.Name = "ETD"
        '
        'VesselVoy
        '
        Me.VesselVoy.HeaderText = "Vessl/Voy"
        Me.VesselVoy.Name = "VesselVoy"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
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
        'curr
        '
        Me.curr.HeaderText = "Currency"
        Me.curr.Name = "curr"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(526, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 326
        Me.Label5.Text = "Tổng số tiền VND :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(525, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 323
        Me.Label6.Text = "Tổng số tiền USD :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXTSUMVND
        '
        Me.TXTSUMVND.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSUMVND.ForeColor = System.Drawing.Color.Maroon
        Me.TXTSUMVND.Location = New System.Drawing.Point(625, 10)
        Me.TXTSUMVND.Name = "TXTSUMVND"
        Me.TXTSUMVND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTSUMVND.Size = New System.Drawing.Size(193, 24)
        Me.TXTSUMVND.TabIndex = 325
        '
        'TXTSUMUSD
        '
        Me.TXTSUMUSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSUMUSD.ForeColor = System.Drawing.Color.Maroon
        Me.TXTSUMUSD.Location = New System.Drawing.Point(625, 47)
        Me.TXTSUMUSD.Name = "TXTSUMUSD"
        Me.TXTSUMUSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTSUMUSD.Size = New System.Drawing.Size(193, 24)
        Me.TXTSUMUSD.TabIndex = 324
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(526, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(398, 30)
        Me.Label7.TabIndex = 327
        Me.Label7.Text = "Lưu ý: nếu tổng tiền là số dương thi Khách hàng phải thanh toán cho Cty," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " âm thì Cty phải" & _
            " thanh toán cho khách hàng"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdstatement
        '
        Me.cmdstatement.ForeColor = System.Drawing.Color.Maroon
        Me.cmdstatement.Location = New System.Drawing.Point(824, 11)
        Me.cmdstatement.Name = "cmdstatement"
        Me.cmdstatement.Size = New System.Drawing.Size(75, 23)
        Me.cmdstatement.TabIndex = 328
        Me.cmdstatement.Text = "Statement"
        Me.cmdstatement.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.dgdTotal)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(998, 449)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.Text = "Total Statement"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'dgdTotal
        '
        Me.dgdTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgdTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdTotal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.customer_, Me.debit_, Me.debitvnd_, Me.credit_, Me.creditvnd_})
        Me.dgdTotal.Location = New System.Drawing.Point(9, 17)
        Me.dgdTotal.Name = "dgdTotal"
        Me.dgdTotal.Size = New System.Drawing.Size(981, 415)
        Me.dgdTotal.TabIndex = 118
        '
        'customer_
        '
        Me.customer_.HeaderText = "Customer"
        Me.customer_.Name = "customer_"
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
        'frmCantruCongnoNhapXuat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 599)
        Me.Controls.Add(Me.cmdstatement)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TXTSUMUSD)
        Me.Controls.Add(Me.TXTSUMVND)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCantruCongnoNhapXuat"
        Me.Text = "Cấn trừ công nợ khách hàng (Import-Export)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgData2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgData3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        CType(Me.dgData4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dgData5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.dgData6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        CType(Me.dgData7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        CType(Me.dgdTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

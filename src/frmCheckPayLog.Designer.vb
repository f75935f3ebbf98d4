Imports System.Windows.Forms

Partial Class frmCheckPayLog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckPayLog))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFreezeRow = New System.Windows.Forms.TextBox()
        Me.txtFreezeCol = New System.Windows.Forms.TextBox()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgData = New System.Windows.Forms.DataGridView()
        Me.PayCheckDebit = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ngaydebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NgayhoadonDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bl_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenkhachhang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billnophu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_of_issue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerIDdebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Itemsdebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CURRENCYdebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONTAINER_TYPEdebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantitydebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPriceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pricetruocthuedebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tigiadebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxpricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pricedebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Notedebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgData2 = New System.Windows.Forms.DataGridView()
        Me.PayCheckCredit2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ngaycredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bl_id2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenkhachhang2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billno2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billnophu2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_of_issue2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleName2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditNo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerIDCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemsCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CURRENCYCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONTAINER_TYPECredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PricetruocthueCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tigiacredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxpriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoteCredit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkFromTo = New System.Windows.Forms.CheckBox()
        Me.chkThanhtoan = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtpto = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboagencyname = New System.Windows.Forms.ComboBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.dgdStatement = New System.Windows.Forms.DataGridView()
        Me.curr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProfitVND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Profit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks_Lo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateHoadonDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitVND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditVND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tigiacredit_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tigiadebit_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VesselVoy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ETD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Master = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.House = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.dgdTotal = New System.Windows.Forms.DataGridView()
        Me.creditvnd_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.credit_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.debitvnd_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.debit_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ref_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.customer_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.dgData6 = New System.Windows.Forms.DataGridView()
        Me.NoteCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tigiacredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxpriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PricetruocthueCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPriceCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONTAINER_TYPECredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CURRENCYCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemsCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerIDCredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditNo2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleName2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_of_issue2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billnophu2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billno2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNo2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenkhachhang2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bl_id2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ngaycredit2IB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PayCheckCredit2IB = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.dgData4 = New System.Windows.Forms.DataGridView()
        Me.NotedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PricedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tigiadebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taxpricedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PricetruocthuedebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPriceDebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantitydebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONTAINER_TYPEdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CURRENCYdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemsdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerIDdebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitNoIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleNameIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_of_issueIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billnophuIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.billnoIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNoIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tenkhachhangIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bl_idIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ngayhoadondebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NgayDebitIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PayCheckIBDebit = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabControl3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgData2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.dgdTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.dgData6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.dgData4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(677, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 16)
        Me.Label11.TabIndex = 342
        Me.Label11.Text = "Freeze Row :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(539, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 16)
        Me.Label12.TabIndex = 341
        Me.Label12.Text = "Freeze Col :"
        '
        'txtFreezeRow
        '
        Me.txtFreezeRow.Location = New System.Drawing.Point(765, 84)
        Me.txtFreezeRow.Name = "txtFreezeRow"
        Me.txtFreezeRow.Size = New System.Drawing.Size(45, 20)
        Me.txtFreezeRow.TabIndex = 340
        '
        'txtFreezeCol
        '
        Me.txtFreezeCol.Location = New System.Drawing.Point(619, 84)
        Me.txtFreezeCol.Name = "txtFreezeCol"
        Me.txtFreezeCol.Size = New System.Drawing.Size(45, 20)
        Me.txtFreezeCol.TabIndex = 339
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Location = New System.Drawing.Point(12, 116)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(859, 394)
        Me.TabControl3.TabIndex = 337
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(851, 368)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Logistics"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(835, 356)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 19)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(823, 331)
        Me.TabControl1.TabIndex = 309
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgData)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(815, 305)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Debit"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgData
        '
        Me.dgData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckDebit, Me.ngaydebit, Me.NgayhoadonDebit, Me.bl_id, Me.tenkhachhang, Me.FileNo, Me.billno, Me.billnophu, Me.date_of_issue, Me.SaleName, Me.DebitNo, Me.CustomerIDdebit, Me.Itemsdebit, Me.CURRENCYdebit, Me.CONTAINER_TYPEdebit, Me.Quantitydebit, Me.UnitPriceDebit, Me.Pricetruocthuedebit, Me.tigiadebit, Me.taxpricedebit, Me.Pricedebit, Me.Notedebit})
        Me.dgData.Location = New System.Drawing.Point(3, 6)
        Me.dgData.Name = "dgData"
        Me.dgData.Size = New System.Drawing.Size(806, 293)
        Me.dgData.TabIndex = 116
        '
        'PayCheckDebit
        '
        Me.PayCheckDebit.HeaderText = "Payment"
        Me.PayCheckDebit.Name = "PayCheckDebit"
        Me.PayCheckDebit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PayCheckDebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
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
        Me.TabPage3.Size = New System.Drawing.Size(815, 305)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Credit"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgData2
        '
        Me.dgData2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgData2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit2, Me.ngaycredit, Me.bl_id2, Me.tenkhachhang2, Me.FileNo2, Me.billno2, Me.billnophu2, Me.date_of_issue2, Me.SaleName2, Me.CreditNo2, Me.CustomerIDCredit2, Me.ItemsCredit2, Me.CURRENCYCredit2, Me.CONTAINER_TYPECredit2, Me.QuantityCredit2, Me.UnitPriceCredit2, Me.PricetruocthueCredit2, Me.tigiacredit, Me.taxpriceCredit2, Me.PriceCredit2, Me.NoteCredit2})
        Me.dgData2.Location = New System.Drawing.Point(8, 6)
        Me.dgData2.Name = "dgData2"
        Me.dgData2.Size = New System.Drawing.Size(801, 296)
        Me.dgData2.TabIndex = 118
        '
        'PayCheckCredit2
        '
        Me.PayCheckCredit2.HeaderText = "Payment"
        Me.PayCheckCredit2.Name = "PayCheckCredit2"
        Me.PayCheckCredit2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PayCheckCredit2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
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
        Me.GroupBox2.TabIndex = 338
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
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(851, 368)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'dgdStatement
        '
        Me.dgdStatement.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdStatement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdStatement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.Ref, Me.House, Me.Master, Me.ETD, Me.Customer, Me.VesselVoy, Me.tigiadebit_, Me.tigiacredit_, Me.Credit, Me.CreditVND, Me.DateCredit, Me.Debit, Me.DebitVND, Me.DateDebit, Me.DateHoadonDebit, Me.Remarks, Me.Remarks_Lo, Me.Profit, Me.ProfitVND, Me.curr})
        Me.dgdStatement.Location = New System.Drawing.Point(3, 3)
        Me.dgdStatement.Name = "dgdStatement"
        Me.dgdStatement.Size = New System.Drawing.Size(827, 362)
        Me.dgdStatement.TabIndex = 117
        Me.dgdStatement.Visible = False
        '
        'curr
        '
        Me.curr.HeaderText = "Currency"
        Me.curr.Name = "curr"
        Me.curr.Visible = False
        '
        'ProfitVND
        '
        Me.ProfitVND.HeaderText = "Profit VND"
        Me.ProfitVND.Name = "ProfitVND"
        '
        'Profit
        '
        Me.Profit.HeaderText = "Profit"
        Me.Profit.Name = "Profit"
        '
        'Remarks_Lo
        '
        Me.Remarks_Lo.HeaderText = "Remarks"
        Me.Remarks_Lo.Name = "Remarks_Lo"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Note"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Visible = False
        '
        'DateHoadonDebit
        '
        Me.DateHoadonDebit.HeaderText = "Date INV."
        Me.DateHoadonDebit.Name = "DateHoadonDebit"
        '
        'DateDebit
        '
        Me.DateDebit.HeaderText = "Date Received"
        Me.DateDebit.Name = "DateDebit"
        '
        'DebitVND
        '
        Me.DebitVND.HeaderText = "Debit + (VND)"
        Me.DebitVND.Name = "DebitVND"
        '
        'Debit
        '
        Me.Debit.HeaderText = "Debit (+)"
        Me.Debit.Name = "Debit"
        '
        'DateCredit
        '
        Me.DateCredit.HeaderText = "Date Paid"
        Me.DateCredit.Name = "DateCredit"
        '
        'CreditVND
        '
        Me.CreditVND.HeaderText = "Credit - (VND)"
        Me.CreditVND.Name = "CreditVND"
        '
        'Credit
        '
        Me.Credit.HeaderText = "Credit (-)"
        Me.Credit.Name = "Credit"
        '
        'tigiacredit_
        '
        Me.tigiacredit_.HeaderText = "Ex. rate credit"
        Me.tigiacredit_.Name = "tigiacredit_"
        '
        'tigiadebit_
        '
        Me.tigiadebit_.HeaderText = "Ex.rate debit"
        Me.tigiadebit_.Name = "tigiadebit_"
        '
        'VesselVoy
        '
        Me.VesselVoy.HeaderText = "Vessl/Voy"
        Me.VesselVoy.Name = "VesselVoy"
        Me.VesselVoy.Visible = False
        '
        'Customer
        '
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        '
        'ETD
        '
        Me.ETD.HeaderText = "Date (ETD/ETA)"
        Me.ETD.Name = "ETD"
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
        'Ref
        '
        Me.Ref.HeaderText = "Ref"
        Me.Ref.Name = "Ref"
        '
        'No
        '
        Me.No.HeaderText = "No."
        Me.No.Name = "No"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.dgdStatement)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(851, 368)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'dgdTotal
        '
        Me.dgdTotal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdTotal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.customer_, Me.ref_, Me.debit_, Me.debitvnd_, Me.credit_, Me.creditvnd_})
        Me.dgdTotal.Location = New System.Drawing.Point(3, 3)
        Me.dgdTotal.Name = "dgdTotal"
        Me.dgdTotal.Size = New System.Drawing.Size(832, 362)
        Me.dgdTotal.TabIndex = 118
        Me.dgdTotal.Visible = False
        '
        'creditvnd_
        '
        Me.creditvnd_.HeaderText = "Credit - (VND)"
        Me.creditvnd_.Name = "creditvnd_"
        '
        'credit_
        '
        Me.credit_.HeaderText = "Credit (-)"
        Me.credit_.Name = "credit_"
        '
        'debitvnd_
        '
        Me.debitvnd_.HeaderText = "Debit + (VND)"
        Me.debitvnd_.Name = "debitvnd_"
        '
        'debit_
        '
        Me.debit_.HeaderText = "Debit (+)"
        Me.debit_.Name = "debit_"
        '
        'ref_
        '
        Me.ref_.HeaderText = "Ref No."
        Me.ref_.Name = "ref_"
        '
        'customer_
        '
        Me.customer_.HeaderText = "Customer"
        Me.customer_.Name = "customer_"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.dgdTotal)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(851, 368)
        Me.TabPage12.TabIndex = 3
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Location = New System.Drawing.Point(6, 19)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(624, 331)
        Me.TabControl2.TabIndex = 323
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.dgData6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(793, 305)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "Credit"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'dgData6
        '
        Me.dgData6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgData6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckCredit2IB, Me.ngaycredit2IB, Me.bl_id2IB, Me.tenkhachhang2IB, Me.FileNo2IB, Me.billno2IB, Me.billnophu2IB, Me.date_of_issue2IB, Me.SaleName2IB, Me.CreditNo2IB, Me.CustomerIDCredit2IB, Me.ItemsCredit2IB, Me.CURRENCYCredit2IB, Me.CONTAINER_TYPECredit2IB, Me.QuantityCredit2IB, Me.UnitPriceCredit2IB, Me.PricetruocthueCredit2IB, Me.taxpriceCredit2IB, Me.tigiacredit2IB, Me.PriceCredit2IB, Me.NoteCredit2IB})
        Me.dgData6.Location = New System.Drawing.Point(11, 6)
        Me.dgData6.Name = "dgData6"
        Me.dgData6.Size = New System.Drawing.Size(772, 293)
        Me.dgData6.TabIndex = 118
        '
        'NoteCredit2IB
        '
        Me.NoteCredit2IB.HeaderText = "Note"
        Me.NoteCredit2IB.Name = "NoteCredit2IB"
        '
        'PriceCredit2IB
        '
        Me.PriceCredit2IB.HeaderText = "Price (VND) (Include VAT)"
        Me.PriceCredit2IB.Name = "PriceCredit2IB"
        '
        'tigiacredit2IB
        '
        Me.tigiacredit2IB.HeaderText = "Ex. rate"
        Me.tigiacredit2IB.Name = "tigiacredit2IB"
        '
        'taxpriceCredit2IB
        '
        Me.taxpriceCredit2IB.HeaderText = "TAX"
        Me.taxpriceCredit2IB.Name = "taxpriceCredit2IB"
        '
        'PricetruocthueCredit2IB
        '
        Me.PricetruocthueCredit2IB.HeaderText = "Price (Before TAX)"
        Me.PricetruocthueCredit2IB.Name = "PricetruocthueCredit2IB"
        '
        'UnitPriceCredit2IB
        '
        Me.UnitPriceCredit2IB.HeaderText = "Unit Price"
        Me.UnitPriceCredit2IB.Name = "UnitPriceCredit2IB"
        '
        'QuantityCredit2IB
        '
        Me.QuantityCredit2IB.HeaderText = "Quantity"
        Me.QuantityCredit2IB.Name = "QuantityCredit2IB"
        '
        'CONTAINER_TYPECredit2IB
        '
        Me.CONTAINER_TYPECredit2IB.HeaderText = "Type"
        Me.CONTAINER_TYPECredit2IB.Name = "CONTAINER_TYPECredit2IB"
        '
        'CURRENCYCredit2IB
        '
        Me.CURRENCYCredit2IB.HeaderText = "Currency"
        Me.CURRENCYCredit2IB.Name = "CURRENCYCredit2IB"
        '
        'ItemsCredit2IB
        '
        Me.ItemsCredit2IB.HeaderText = "Items"
        Me.ItemsCredit2IB.Name = "ItemsCredit2IB"
        '
        'CustomerIDCredit2IB
        '
        Me.CustomerIDCredit2IB.HeaderText = "CustomerIDdebit"
        Me.CustomerIDCredit2IB.Name = "CustomerIDCredit2IB"
        Me.CustomerIDCredit2IB.Visible = False
        '
        'CreditNo2IB
        '
        Me.CreditNo2IB.HeaderText = "Debit No."
        Me.CreditNo2IB.Name = "CreditNo2IB"
        '
        'SaleName2IB
        '
        Me.SaleName2IB.HeaderText = "Sale Code"
        Me.SaleName2IB.Name = "SaleName2IB"
        '
        'date_of_issue2IB
        '
        Me.date_of_issue2IB.HeaderText = "ETA"
        Me.date_of_issue2IB.Name = "date_of_issue2IB"
        '
        'billnophu2IB
        '
        Me.billnophu2IB.HeaderText = "HBL"
        Me.billnophu2IB.Name = "billnophu2IB"
        '
        'billno2IB
        '
        Me.billno2IB.HeaderText = "MBL"
        Me.billno2IB.Name = "billno2IB"
        '
        'FileNo2IB
        '
        Me.FileNo2IB.HeaderText = "File No./Ref No."
        Me.FileNo2IB.Name = "FileNo2IB"
        '
        'tenkhachhang2IB
        '
        Me.tenkhachhang2IB.HeaderText = "Customer"
        Me.tenkhachhang2IB.Name = "tenkhachhang2IB"
        '
        'bl_id2IB
        '
        Me.bl_id2IB.HeaderText = "bl_id"
        Me.bl_id2IB.Name = "bl_id2IB"
        Me.bl_id2IB.Visible = False
        '
        'ngaycredit2IB
        '
        Me.ngaycredit2IB.HeaderText = "Date Paid"
        Me.ngaycredit2IB.Name = "ngaycredit2IB"
        '
        'PayCheckCredit2IB
        '
        Me.PayCheckCredit2IB.HeaderText = "Payment"
        Me.PayCheckCredit2IB.Name = "PayCheckCredit2IB"
        Me.PayCheckCredit2IB.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PayCheckCredit2IB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dgData4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(616, 305)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Debit"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dgData4
        '
        Me.dgData4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgData4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PayCheckIBDebit, Me.NgayDebitIB, Me.ngayhoadondebitIB, Me.bl_idIB, Me.tenkhachhangIB, Me.FileNoIB, Me.billnoIB, Me.billnophuIB, Me.date_of_issueIB, Me.SaleNameIB, Me.DebitNoIB, Me.CustomerIDdebitIB, Me.ItemsdebitIB, Me.CURRENCYdebitIB, Me.CONTAINER_TYPEdebitIB, Me.QuantitydebitIB, Me.UnitPriceDebitIB, Me.PricetruocthuedebitIB, Me.taxpricedebitIB, Me.tigiadebitIB, Me.PricedebitIB, Me.NotedebitIB})
        Me.dgData4.Location = New System.Drawing.Point(15, 6)
        Me.dgData4.Name = "dgData4"
        Me.dgData4.Size = New System.Drawing.Size(595, 293)
        Me.dgData4.TabIndex = 116
        '
        'NotedebitIB
        '
        Me.NotedebitIB.HeaderText = "Note"
        Me.NotedebitIB.Name = "NotedebitIB"
        '
        'PricedebitIB
        '
        Me.PricedebitIB.HeaderText = "Price (VND) (Include VAT)"
        Me.PricedebitIB.Name = "PricedebitIB"
        '
        'tigiadebitIB
        '
        Me.tigiadebitIB.HeaderText = "Ex. rate"
        Me.tigiadebitIB.Name = "tigiadebitIB"
        '
        'taxpricedebitIB
        '
        Me.taxpricedebitIB.HeaderText = "TAX"
        Me.taxpricedebitIB.Name = "taxpricedebitIB"
        '
        'PricetruocthuedebitIB
        '
        Me.PricetruocthuedebitIB.HeaderText = "Price (Before TAX)"
        Me.PricetruocthuedebitIB.Name = "PricetruocthuedebitIB"
        '
        'UnitPriceDebitIB
        '
        Me.UnitPriceDebitIB.HeaderText = "Unit Price"
        Me.UnitPriceDebitIB.Name = "UnitPriceDebitIB"
        '
        'QuantitydebitIB
        '
        Me.QuantitydebitIB.HeaderText = "Quantity"
        Me.QuantitydebitIB.Name = "QuantitydebitIB"
        '
        'CONTAINER_TYPEdebitIB
        '
        Me.CONTAINER_TYPEdebitIB.HeaderText = "Type"
        Me.CONTAINER_TYPEdebitIB.Name = "CONTAINER_TYPEdebitIB"
        '
        'CURRENCYdebitIB
        '
        Me.CURRENCYdebitIB.HeaderText = "Currency"
        Me.CURRENCYdebitIB.Name = "CURRENCYdebitIB"
        '
        'ItemsdebitIB
        '
        Me.ItemsdebitIB.HeaderText = "Items"
        Me.ItemsdebitIB.Name = "ItemsdebitIB"
        '
        'CustomerIDdebitIB
        '
        Me.CustomerIDdebitIB.HeaderText = "CustomerIDdebit"
        Me.CustomerIDdebitIB.Name = "CustomerIDdebitIB"
        Me.CustomerIDdebitIB.Visible = False
        '
        'DebitNoIB
        '
        Me.DebitNoIB.HeaderText = "Debit No."
        Me.DebitNoIB.Name = "DebitNoIB"
        '
        'SaleNameIB
        '
        Me.SaleNameIB.HeaderText = "Sale Code"
        Me.SaleNameIB.Name = "SaleNameIB"
        '
        'date_of_issueIB
        '
        Me.date_of_issueIB.HeaderText = "ETA"
        Me.date_of_issueIB.Name = "date_of_issueIB"
        '
        'billnophuIB
        '
        Me.billnophuIB.HeaderText = "HBL"
        Me.billnophuIB.Name = "billnophuIB"
        '
        'billnoIB
        '
        Me.billnoIB.HeaderText = "MBL"
        Me.billnoIB.Name = "billnoIB"
        '
        'FileNoIB
        '
        Me.FileNoIB.HeaderText = "File No./Ref No."
        Me.FileNoIB.Name = "FileNoIB"
        '
        'tenkhachhangIB
        '
        Me.tenkhachhangIB.HeaderText = "Customer"
        Me.tenkhachhangIB.Name = "tenkhachhangIB"
        '
        'bl_idIB
        '
        Me.bl_idIB.HeaderText = "bl_id"
        Me.bl_idIB.Name = "bl_idIB"
        Me.bl_idIB.Visible = False
        '
        'ngayhoadondebitIB
        '
        Me.ngayhoadondebitIB.HeaderText = "Date INV."
        Me.ngayhoadondebitIB.Name = "ngayhoadondebitIB"
        '
        'NgayDebitIB
        '
        Me.NgayDebitIB.HeaderText = "Date Received"
        Me.NgayDebitIB.Name = "NgayDebitIB"
        '
        'PayCheckIBDebit
        '
        Me.PayCheckIBDebit.HeaderText = "Payment"
        Me.PayCheckIBDebit.Name = "PayCheckIBDebit"
        Me.PayCheckIBDebit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PayCheckIBDebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TabControl2)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(806, 356)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Inbound"
        Me.GroupBox3.Visible = False
        '
        'frmCheckPayLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(883, 522)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtFreezeRow)
        Me.Controls.Add(Me.txtFreezeCol)
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCheckPayLog"
        Me.Text = "Check Pay Logistics"
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgData2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        CType(Me.dgdTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        CType(Me.dgData6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.dgData4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class

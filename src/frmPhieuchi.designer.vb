Partial Class frmPhieuchi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhieuchi))
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.oRef = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.o12 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.o11 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.o10 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.o9 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.o8 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.o7 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.o6 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.o3 = New System.Windows.Forms.TextBox
        Me.o5 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.o2 = New System.Windows.Forms.TextBox
        Me.o4 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.o1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboloai = New System.Windows.Forms.ComboBox
        Me.txtngayve = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtngaydi = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtthoihanhoantamung = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CHKMTGBN = New System.Windows.Forms.RadioButton
        Me.CHKVCGBN = New System.Windows.Forms.RadioButton
        Me.CHKPC = New System.Windows.Forms.RadioButton
        Me.txtmblcarrier = New System.Windows.Forms.TextBox
        Me.txtsohd = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboBank = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.dgdCus = New System.Windows.Forms.DataGridView
        Me.CheckPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PayCheckCredit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.blib_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerIDCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CURRENCYCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTAINER_TYPECredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tigiacredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PricetruocthueCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taxpriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdget = New System.Windows.Forms.Button
        Me.txtTigia = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboKhachhang = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtnoidungthu = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmdChon = New System.Windows.Forms.Button
        Me.txtChungtu = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.txtsotien = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txttienchu = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTKco = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbobillnumber = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtTKNo = New System.Windows.Forms.TextBox
        Me.txtNguoinoptien = New System.Windows.Forms.TextBox
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.cbomethodpayment = New System.Windows.Forms.ComboBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtSophieuchi = New System.Windows.Forms.TextBox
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
        Me.PhieuchiID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sophieuchi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mblcarrier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TKNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TKCo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bank = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Chungtu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.noidung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MethodPayment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tigia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Nguoinoptien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thoihanhoantamung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaydi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loai = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DALNORELToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BELSATECToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ALVARAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CashLoanALVARAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InputDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StaticiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtvesselVoy = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.fraUpdate.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgdCus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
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
        Me.fraUpdate.Controls.Add(Me.Button4)
        Me.fraUpdate.Controls.Add(Me.GroupBox2)
        Me.fraUpdate.Controls.Add(Me.CHKMTGBN)
        Me.fraUpdate.Controls.Add(Me.CHKVCGBN)
        Me.fraUpdate.Controls.Add(Me.CHKPC)
        Me.fraUpdate.Controls.Add(Me.txtmblcarrier)
        Me.fraUpdate.Controls.Add(Me.txtsohd)
        Me.fraUpdate.Controls.Add(Me.Label5)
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
        Me.fraUpdate.Controls.Add(Me.Label24)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.cmdChon)
        Me.fraUpdate.Controls.Add(Me.txtChungtu)
        Me.fraUpdate.Controls.Add(Me.Label19)
        Me.fraUpdate.Controls.Add(Me.cboCurrency)
        Me.fraUpdate.Controls.Add(Me.txtsotien)
        Me.fraUpdate.Controls.Add(Me.Label21)
        Me.fraUpdate.Controls.Add(Me.txttienchu)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txtTKco)
        Me.fraUpdate.Controls.Add(Me.Label15)
        Me.fraUpdate.Controls.Add(Me.cbobillnumber)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.txtTKNo)
        Me.fraUpdate.Controls.Add(Me.txtNguoinoptien)
        Me.fraUpdate.Controls.Add(Me.txtTax)
        Me.fraUpdate.Controls.Add(Me.cbomethodpayment)
        Me.fraUpdate.Controls.Add(Me.txtAddress)
        Me.fraUpdate.Controls.Add(Me.cboCustomer)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.txtSophieuchi)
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
        Me.fraUpdate.Location = New System.Drawing.Point(12, 230)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(1007, 359)
        Me.fraUpdate.TabIndex = 74
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(264, 330)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 216
        Me.Button4.Text = "Option"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtvesselVoy)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.oRef)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.o12)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.o11)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.o10)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.o9)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.o8)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.o7)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.o6)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.o3)
        Me.GroupBox2.Controls.Add(Me.o5)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.o2)
        Me.GroupBox2.Controls.Add(Me.o4)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.o1)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cboloai)
        Me.GroupBox2.Controls.Add(Me.txtngayve)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtngaydi)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtthoihanhoantamung)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(264, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(609, 250)
        Me.GroupBox2.TabIndex = 215
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Options"
        Me.GroupBox2.Visible = False
        '
        'oRef
        '
        Me.oRef.BackColor = System.Drawing.Color.White
        Me.oRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oRef.ForeColor = System.Drawing.Color.Black
        Me.oRef.Location = New System.Drawing.Point(159, 11)
        Me.oRef.Name = "oRef"
        Me.oRef.Size = New System.Drawing.Size(135, 22)
        Me.oRef.TabIndex = 150
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Purple
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(26, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 13)
        Me.Label34.TabIndex = 164
        Me.Label34.Text = "Ref :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o12
        '
        Me.o12.BackColor = System.Drawing.Color.White
        Me.o12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o12.ForeColor = System.Drawing.Color.Black
        Me.o12.Location = New System.Drawing.Point(451, 142)
        Me.o12.Name = "o12"
        Me.o12.Size = New System.Drawing.Size(135, 22)
        Me.o12.TabIndex = 161
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Purple
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(318, 148)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 13)
        Me.Label33.TabIndex = 156
        Me.Label33.Text = "SALESMAN :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o11
        '
        Me.o11.BackColor = System.Drawing.Color.White
        Me.o11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o11.ForeColor = System.Drawing.Color.Black
        Me.o11.Location = New System.Drawing.Point(451, 114)
        Me.o11.Name = "o11"
        Me.o11.Size = New System.Drawing.Size(135, 22)
        Me.o11.TabIndex = 160
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Purple
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(318, 120)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 13)
        Me.Label32.TabIndex = 156
        Me.Label32.Text = "NOMINALTED :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o10
        '
        Me.o10.BackColor = System.Drawing.Color.White
        Me.o10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o10.ForeColor = System.Drawing.Color.Black
        Me.o10.Location = New System.Drawing.Point(451, 81)
        Me.o10.Name = "o10"
        Me.o10.Size = New System.Drawing.Size(135, 22)
        Me.o10.TabIndex = 159
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Purple
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(318, 87)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(117, 13)
        Me.Label31.TabIndex = 156
        Me.Label31.Text = "YDC (NO ALVARA VSSL) :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o9
        '
        Me.o9.BackColor = System.Drawing.Color.White
        Me.o9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o9.ForeColor = System.Drawing.Color.Black
        Me.o9.Location = New System.Drawing.Point(451, 53)
        Me.o9.Name = "o9"
        Me.o9.Size = New System.Drawing.Size(135, 22)
        Me.o9.TabIndex = 158
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Purple
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(318, 59)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 13)
        Me.Label29.TabIndex = 156
        Me.Label29.Text = "NDC (ALVARA VSSL) :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o8
        '
        Me.o8.BackColor = System.Drawing.Color.White
        Me.o8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o8.ForeColor = System.Drawing.Color.Black
        Me.o8.Location = New System.Drawing.Point(451, 25)
        Me.o8.Name = "o8"
        Me.o8.Size = New System.Drawing.Size(135, 22)
        Me.o8.TabIndex = 157
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Purple
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(318, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(129, 13)
        Me.Label28.TabIndex = 156
        Me.Label28.Text = "TK (Vận chuyển, TTHQ) :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o7
        '
        Me.o7.BackColor = System.Drawing.Color.White
        Me.o7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o7.ForeColor = System.Drawing.Color.Black
        Me.o7.Location = New System.Drawing.Point(159, 213)
        Me.o7.Name = "o7"
        Me.o7.Size = New System.Drawing.Size(135, 22)
        Me.o7.TabIndex = 156
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Purple
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(26, 219)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(87, 13)
        Me.Label26.TabIndex = 156
        Me.Label26.Text = "CLD (COLOAD) :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o6
        '
        Me.o6.BackColor = System.Drawing.Color.White
        Me.o6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o6.ForeColor = System.Drawing.Color.Black
        Me.o6.Location = New System.Drawing.Point(159, 184)
        Me.o6.Name = "o6"
        Me.o6.Size = New System.Drawing.Size(135, 22)
        Me.o6.TabIndex = 155
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Purple
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(26, 190)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 13)
        Me.Label23.TabIndex = 156
        Me.Label23.Text = "ICB (Đổi lệnh hàng nhập)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o3
        '
        Me.o3.BackColor = System.Drawing.Color.White
        Me.o3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o3.ForeColor = System.Drawing.Color.Black
        Me.o3.Location = New System.Drawing.Point(159, 97)
        Me.o3.Name = "o3"
        Me.o3.Size = New System.Drawing.Size(135, 22)
        Me.o3.TabIndex = 153
        '
        'o5
        '
        Me.o5.BackColor = System.Drawing.Color.White
        Me.o5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o5.ForeColor = System.Drawing.Color.Black
        Me.o5.Location = New System.Drawing.Point(159, 154)
        Me.o5.Name = "o5"
        Me.o5.Size = New System.Drawing.Size(135, 22)
        Me.o5.TabIndex = 154
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(26, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 156
        Me.Label13.Text = "OZB (POL/POD) :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(26, 160)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 13)
        Me.Label22.TabIndex = 154
        Me.Label22.Text = "ILC (IMPORT LCL) :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o2
        '
        Me.o2.BackColor = System.Drawing.Color.White
        Me.o2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o2.ForeColor = System.Drawing.Color.Black
        Me.o2.Location = New System.Drawing.Point(159, 67)
        Me.o2.Name = "o2"
        Me.o2.Size = New System.Drawing.Size(135, 22)
        Me.o2.TabIndex = 152
        '
        'o4
        '
        Me.o4.BackColor = System.Drawing.Color.White
        Me.o4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o4.ForeColor = System.Drawing.Color.Black
        Me.o4.Location = New System.Drawing.Point(159, 126)
        Me.o4.Name = "o4"
        Me.o4.Size = New System.Drawing.Size(135, 22)
        Me.o4.TabIndex = 154
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(26, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 13)
        Me.Label14.TabIndex = 154
        Me.Label14.Text = "OFC (EXPORT FCL) :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(26, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 13)
        Me.Label12.TabIndex = 152
        Me.Label12.Text = "IFC (IMPORT FCL) :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'o1
        '
        Me.o1.BackColor = System.Drawing.Color.White
        Me.o1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o1.ForeColor = System.Drawing.Color.Black
        Me.o1.Location = New System.Drawing.Point(159, 39)
        Me.o1.Name = "o1"
        Me.o1.Size = New System.Drawing.Size(135, 22)
        Me.o1.TabIndex = 151
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(26, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 13)
        Me.Label17.TabIndex = 152
        Me.Label17.Text = "OLC (EXPORT LCL) : "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(511, 202)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 162
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(617, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 149
        Me.Label11.Text = "Loại mục đích :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'cboloai
        '
        Me.cboloai.FormattingEnabled = True
        Me.cboloai.Items.AddRange(New Object() {"Airfare_ Ve may bay", "Hotel_ CP khach san", "Other travel exp_ CP cong tac khac", "Business Entertainment_ CP tiep khach", "Gift for customers_ Qua cho khach hang"})
        Me.cboloai.Location = New System.Drawing.Point(720, 105)
        Me.cboloai.Name = "cboloai"
        Me.cboloai.Size = New System.Drawing.Size(138, 21)
        Me.cboloai.TabIndex = 148
        Me.cboloai.Visible = False
        '
        'txtngayve
        '
        Me.txtngayve.BackColor = System.Drawing.Color.White
        Me.txtngayve.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtngayve.ForeColor = System.Drawing.Color.Black
        Me.txtngayve.Location = New System.Drawing.Point(720, 77)
        Me.txtngayve.Name = "txtngayve"
        Me.txtngayve.Size = New System.Drawing.Size(135, 22)
        Me.txtngayve.TabIndex = 146
        Me.txtngayve.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(617, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "Ngày về :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'txtngaydi
        '
        Me.txtngaydi.BackColor = System.Drawing.Color.White
        Me.txtngaydi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtngaydi.ForeColor = System.Drawing.Color.Black
        Me.txtngaydi.Location = New System.Drawing.Point(720, 47)
        Me.txtngaydi.Name = "txtngaydi"
        Me.txtngaydi.Size = New System.Drawing.Size(135, 22)
        Me.txtngaydi.TabIndex = 144
        Me.txtngaydi.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(617, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Ngày đi :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'txtthoihanhoantamung
        '
        Me.txtthoihanhoantamung.BackColor = System.Drawing.Color.White
        Me.txtthoihanhoantamung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtthoihanhoantamung.ForeColor = System.Drawing.Color.Black
        Me.txtthoihanhoantamung.Location = New System.Drawing.Point(720, 19)
        Me.txtthoihanhoantamung.Name = "txtthoihanhoantamung"
        Me.txtthoihanhoantamung.Size = New System.Drawing.Size(135, 22)
        Me.txtthoihanhoantamung.TabIndex = 142
        Me.txtthoihanhoantamung.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(617, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 143
        Me.Label8.Text = "Thời hạn hoàn TỨ:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'CHKMTGBN
        '
        Me.CHKMTGBN.AutoSize = True
        Me.CHKMTGBN.Location = New System.Drawing.Point(236, 8)
        Me.CHKMTGBN.Name = "CHKMTGBN"
        Me.CHKMTGBN.Size = New System.Drawing.Size(65, 17)
        Me.CHKMTGBN.TabIndex = 214
        Me.CHKMTGBN.TabStop = True
        Me.CHKMTGBN.Text = "MRGBN"
        Me.CHKMTGBN.UseVisualStyleBackColor = True
        Me.CHKMTGBN.Visible = False
        '
        'CHKVCGBN
        '
        Me.CHKVCGBN.AutoSize = True
        Me.CHKVCGBN.Location = New System.Drawing.Point(169, 8)
        Me.CHKVCGBN.Name = "CHKVCGBN"
        Me.CHKVCGBN.Size = New System.Drawing.Size(62, 17)
        Me.CHKVCGBN.TabIndex = 213
        Me.CHKVCGBN.TabStop = True
        Me.CHKVCGBN.Text = "VCGBN"
        Me.CHKVCGBN.UseVisualStyleBackColor = True
        Me.CHKVCGBN.Visible = False
        '
        'CHKPC
        '
        Me.CHKPC.AutoSize = True
        Me.CHKPC.Location = New System.Drawing.Point(105, 8)
        Me.CHKPC.Name = "CHKPC"
        Me.CHKPC.Size = New System.Drawing.Size(39, 17)
        Me.CHKPC.TabIndex = 212
        Me.CHKPC.TabStop = True
        Me.CHKPC.Text = "PC"
        Me.CHKPC.UseVisualStyleBackColor = True
        Me.CHKPC.Visible = False
        '
        'txtmblcarrier
        '
        Me.txtmblcarrier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmblcarrier.BackColor = System.Drawing.Color.Azure
        Me.txtmblcarrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmblcarrier.ForeColor = System.Drawing.Color.Black
        Me.txtmblcarrier.Location = New System.Drawing.Point(845, 50)
        Me.txtmblcarrier.Name = "txtmblcarrier"
        Me.txtmblcarrier.Size = New System.Drawing.Size(156, 22)
        Me.txtmblcarrier.TabIndex = 211
        '
        'txtsohd
        '
        Me.txtsohd.BackColor = System.Drawing.Color.Azure
        Me.txtsohd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsohd.ForeColor = System.Drawing.Color.Black
        Me.txtsohd.Location = New System.Drawing.Point(672, 17)
        Me.txtsohd.Name = "txtsohd"
        Me.txtsohd.Size = New System.Drawing.Size(85, 22)
        Me.txtsohd.TabIndex = 209
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(626, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 210
        Me.Label5.Text = "Số HĐ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboBank
        '
        Me.cboBank.BackColor = System.Drawing.Color.White
        Me.cboBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cboBank.FormattingEnabled = True
        Me.cboBank.Items.AddRange(New Object() {"VIETCOMBANK-VN", "VIETCOMBANK-USD", "TIENMAT-HCM", "TIENMAT-HP", "MARITIME-VN", "MARITIME-USD"})
        Me.cboBank.Location = New System.Drawing.Point(222, 195)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(204, 24)
        Me.cboBank.TabIndex = 207
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(180, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "Bank :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(910, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 23)
        Me.Button2.TabIndex = 206
        Me.Button2.Text = "get Freight"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(382, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 21)
        Me.Button1.TabIndex = 204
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
        Me.dgdCus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckPrint, Me.PayCheckCredit, Me.blib_id, Me.CustomerIDCredit, Me.HBL, Me.Customer, Me.ItemsCredit, Me.CURRENCYCredit, Me.CONTAINER_TYPECredit, Me.QuantityCredit, Me.tigiacredit, Me.UnitPriceCredit, Me.PricetruocthueCredit, Me.taxpriceCredit, Me.PriceCredit, Me.NoteCredit})
        Me.dgdCus.Location = New System.Drawing.Point(441, 112)
        Me.dgdCus.Name = "dgdCus"
        Me.dgdCus.Size = New System.Drawing.Size(541, 235)
        Me.dgdCus.TabIndex = 205
        '
        'CheckPrint
        '
        Me.CheckPrint.HeaderText = "Check Print"
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CheckPrint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CheckPrint.Visible = False
        '
        'PayCheckCredit
        '
        Me.PayCheckCredit.HeaderText = "Payment Check"
        Me.PayCheckCredit.Name = "PayCheckCredit"
        '
        'blib_id
        '
        Me.blib_id.HeaderText = "blib_id"
        Me.blib_id.Name = "blib_id"
        Me.blib_id.Visible = False
        '
        'CustomerIDCredit
        '
        Me.CustomerIDCredit.HeaderText = "CustomerIDdebit"
        Me.CustomerIDCredit.Name = "CustomerIDCredit"
        Me.CustomerIDCredit.Visible = False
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
        'ItemsCredit
        '
        Me.ItemsCredit.HeaderText = "Items"
        Me.ItemsCredit.Name = "ItemsCredit"
        '
        'CURRENCYCredit
        '
        Me.CURRENCYCredit.HeaderText = "Currency"
        Me.CURRENCYCredit.Name = "CURRENCYCredit"
        '
        'CONTAINER_TYPECredit
        '
        Me.CONTAINER_TYPECredit.HeaderText = "Unit"
        Me.CONTAINER_TYPECredit.Name = "CONTAINER_TYPECredit"
        '
        'QuantityCredit
        '
        Me.QuantityCredit.HeaderText = "Quantity"
        Me.QuantityCredit.Name = "QuantityCredit"
        '
        'tigiacredit
        '
        Me.tigiacredit.HeaderText = "Ex. rate"
        Me.tigiacredit.Name = "tigiacredit"
        '
        'UnitPriceCredit
        '
        Me.UnitPriceCredit.HeaderText = "Unit Price "
        Me.UnitPriceCredit.Name = "UnitPriceCredit"
        '
        'PricetruocthueCredit
        '
        Me.PricetruocthueCredit.HeaderText = "Price (Before)"
        Me.PricetruocthueCredit.Name = "PricetruocthueCredit"
        '
        'taxpriceCredit
        '
        Me.taxpriceCredit.HeaderText = "Tax"
        Me.taxpriceCredit.Name = "taxpriceCredit"
        '
        'PriceCredit
        '
        Me.PriceCredit.HeaderText = "Price"
        Me.PriceCredit.Name = "PriceCredit"
        '
        'NoteCredit
        '
        Me.NoteCredit.HeaderText = "Note"
        Me.NoteCredit.Name = "NoteCredit"
        '
        'cmdget
        '
        Me.cmdget.Location = New System.Drawing.Point(954, 49)
        Me.cmdget.Name = "cmdget"
        Me.cmdget.Size = New System.Drawing.Size(28, 23)
        Me.cmdget.TabIndex = 203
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
        Me.txtTigia.Location = New System.Drawing.Point(994, 11)
        Me.txtTigia.Name = "txtTigia"
        Me.txtTigia.Size = New System.Drawing.Size(10, 22)
        Me.txtTigia.TabIndex = 200
        Me.txtTigia.Text = "1"
        Me.txtTigia.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(770, 55)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(74, 13)
        Me.Label30.TabIndex = 201
        Me.Label30.Text = "MBL (Carrier) :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboKhachhang
        '
        Me.cboKhachhang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKhachhang.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKhachhang.FormattingEnabled = True
        Me.cboKhachhang.Location = New System.Drawing.Point(440, 50)
        Me.cboKhachhang.Name = "cboKhachhang"
        Me.cboKhachhang.Size = New System.Drawing.Size(317, 24)
        Me.cboKhachhang.TabIndex = 199
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(401, 55)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 13)
        Me.Label27.TabIndex = 198
        Me.Label27.Text = "Cus :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtnoidungthu
        '
        Me.txtnoidungthu.BackColor = System.Drawing.Color.White
        Me.txtnoidungthu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnoidungthu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnoidungthu.ForeColor = System.Drawing.Color.Black
        Me.txtnoidungthu.Location = New System.Drawing.Point(440, 79)
        Me.txtnoidungthu.Name = "txtnoidungthu"
        Me.txtnoidungthu.Size = New System.Drawing.Size(464, 22)
        Me.txtnoidungthu.TabIndex = 194
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(438, 86)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(379, 13)
        Me.Label24.TabIndex = 197
        Me.Label24.Text = "............................................................................................................................"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(369, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 13)
        Me.Label25.TabIndex = 196
        Me.Label25.Text = "Nội dung :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdChon
        '
        Me.cmdChon.Location = New System.Drawing.Point(327, 49)
        Me.cmdChon.Name = "cmdChon"
        Me.cmdChon.Size = New System.Drawing.Size(65, 23)
        Me.cmdChon.TabIndex = 192
        Me.cmdChon.Text = "get Cus."
        Me.cmdChon.UseVisualStyleBackColor = True
        '
        'txtChungtu
        '
        Me.txtChungtu.BackColor = System.Drawing.Color.White
        Me.txtChungtu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtChungtu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChungtu.ForeColor = System.Drawing.Color.Black
        Me.txtChungtu.Location = New System.Drawing.Point(106, 79)
        Me.txtChungtu.Name = "txtChungtu"
        Me.txtChungtu.Size = New System.Drawing.Size(217, 22)
        Me.txtChungtu.TabIndex = 193
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(13, 77)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 13)
        Me.Label19.TabIndex = 195
        Me.Label19.Text = "Chứng từ :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.BackColor = System.Drawing.Color.White
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrency.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Items.AddRange(New Object() {"Tiền mặt", "Chuyển khoản", "Tiền mặt / Chuyển khoản"})
        Me.cboCurrency.Location = New System.Drawing.Point(260, 225)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(68, 24)
        Me.cboCurrency.TabIndex = 13
        '
        'txtsotien
        '
        Me.txtsotien.BackColor = System.Drawing.Color.White
        Me.txtsotien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsotien.ForeColor = System.Drawing.Color.Black
        Me.txtsotien.Location = New System.Drawing.Point(106, 227)
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.Size = New System.Drawing.Size(148, 22)
        Me.txtsotien.TabIndex = 12
        Me.txtsotien.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(10, 230)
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
        Me.txttienchu.Location = New System.Drawing.Point(105, 255)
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
        Me.Label16.Location = New System.Drawing.Point(8, 260)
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
        Me.txtTKco.Location = New System.Drawing.Point(570, 18)
        Me.txtTKco.Name = "txtTKco"
        Me.txtTKco.Size = New System.Drawing.Size(48, 22)
        Me.txtTKco.TabIndex = 2
        Me.txtTKco.Text = "1111"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(504, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "Ghi TK Có :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbobillnumber
        '
        Me.cbobillnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbobillnumber.FormattingEnabled = True
        Me.cbobillnumber.Location = New System.Drawing.Point(106, 50)
        Me.cbobillnumber.Name = "cbobillnumber"
        Me.cbobillnumber.Size = New System.Drawing.Size(217, 24)
        Me.cbobillnumber.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(13, 54)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 80
        Me.Label20.Text = "Bill Number :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTKNo
        '
        Me.txtTKNo.BackColor = System.Drawing.Color.White
        Me.txtTKNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTKNo.ForeColor = System.Drawing.Color.Black
        Me.txtTKNo.Location = New System.Drawing.Point(440, 19)
        Me.txtTKNo.Name = "txtTKNo"
        Me.txtTKNo.Size = New System.Drawing.Size(54, 22)
        Me.txtTKNo.TabIndex = 1
        '
        'txtNguoinoptien
        '
        Me.txtNguoinoptien.BackColor = System.Drawing.Color.White
        Me.txtNguoinoptien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNguoinoptien.ForeColor = System.Drawing.Color.Black
        Me.txtNguoinoptien.Location = New System.Drawing.Point(105, 303)
        Me.txtNguoinoptien.Name = "txtNguoinoptien"
        Me.txtNguoinoptien.Size = New System.Drawing.Size(149, 22)
        Me.txtNguoinoptien.TabIndex = 15
        Me.txtNguoinoptien.TabStop = False
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.Color.White
        Me.txtTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.ForeColor = System.Drawing.Color.Blue
        Me.txtTax.Location = New System.Drawing.Point(106, 111)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(129, 22)
        Me.txtTax.TabIndex = 8
        '
        'cbomethodpayment
        '
        Me.cbomethodpayment.BackColor = System.Drawing.Color.White
        Me.cbomethodpayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomethodpayment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbomethodpayment.FormattingEnabled = True
        Me.cbomethodpayment.Items.AddRange(New Object() {"TM", "CK"})
        Me.cbomethodpayment.Location = New System.Drawing.Point(105, 197)
        Me.cbomethodpayment.Name = "cbomethodpayment"
        Me.cbomethodpayment.Size = New System.Drawing.Size(62, 24)
        Me.cbomethodpayment.TabIndex = 11
        Me.cbomethodpayment.Text = "TM"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Blue
        Me.txtAddress.Location = New System.Drawing.Point(106, 169)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(320, 22)
        Me.txtAddress.TabIndex = 10
        '
        'cboCustomer
        '
        Me.cboCustomer.BackColor = System.Drawing.Color.White
        Me.cboCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomer.ForeColor = System.Drawing.Color.SteelBlue
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(105, 139)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(321, 24)
        Me.cboCustomer.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 103)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1097, 3)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(103, -25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(124, 13)
        Me.Label18.TabIndex = 204
        Me.Label18.Text = "......................................."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSophieuchi
        '
        Me.txtSophieuchi.BackColor = System.Drawing.Color.White
        Me.txtSophieuchi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSophieuchi.ForeColor = System.Drawing.Color.Black
        Me.txtSophieuchi.Location = New System.Drawing.Point(106, 26)
        Me.txtSophieuchi.Name = "txtSophieuchi"
        Me.txtSophieuchi.Size = New System.Drawing.Size(217, 22)
        Me.txtSophieuchi.TabIndex = 0
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(845, 18)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(103, 22)
        Me.dtpDate.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(369, 25)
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
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 181
        Me.Label4.Text = "Method Payment :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Người nhận tiền :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 144)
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
        Me.lblCode.Location = New System.Drawing.Point(13, 32)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(72, 13)
        Me.lblCode.TabIndex = 141
        Me.lblCode.Text = "Số phiếu chi :"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(347, 304)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(264, 304)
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
        Me.lblEmail.Location = New System.Drawing.Point(9, 174)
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
        Me.lbltax.Location = New System.Drawing.Point(8, 116)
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
        Me.Label7.Location = New System.Drawing.Point(772, 20)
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
        Me.dgdTaxInvoice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdTaxInvoice.BackgroundColor = System.Drawing.Color.DarkSlateGray
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdTaxInvoice.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dgdTaxInvoice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdTaxInvoice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PhieuchiID, Me.Customer_ID, Me.Company, Me.Address, Me.TaxCode, Me.Sophieuchi, Me.sohd, Me.mblcarrier, Me.TKNo, Me.TKCo, Me.Ngay, Me.bank, Me.Chungtu, Me.noidung, Me.BillNo, Me.MethodPayment, Me.sotien, Me.Currency, Me.Tigia, Me.Nguoinoptien, Me.thoihanhoantamung, Me.ngaydi, Me.ngayve, Me.loai, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        dataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Blue
        dataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdTaxInvoice.DefaultCellStyle = dataGridViewCellStyle7
        Me.dgdTaxInvoice.Location = New System.Drawing.Point(7, 59)
        Me.dgdTaxInvoice.Name = "dgdTaxInvoice"
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdTaxInvoice.RowHeadersDefaultCellStyle = dataGridViewCellStyle2
        Me.dgdTaxInvoice.Size = New System.Drawing.Size(1012, 165)
        Me.dgdTaxInvoice.TabIndex = 75
        '
        'PhieuchiID
        '
        Me.PhieuchiID.DataPropertyName = "PhieuchiID"
        dataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PhieuchiID.DefaultCellStyle = dataGridViewCellStyle10
        Me.PhieuchiID.HeaderText = "PhieuchiID"
        Me.PhieuchiID.Name = "PhieuchiID"
        Me.PhieuchiID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PhieuchiID.Visible = False
        Me.PhieuchiID.Width = 67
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
        'Sophieuchi
        '
        Me.Sophieuchi.DataPropertyName = "Sophieuchi"
        Me.Sophieuchi.HeaderText = "Số phiếu chi"
        Me.Sophieuchi.Name = "Sophieuchi"
        '
        'sohd
        '
        Me.sohd.DataPropertyName = "sohd"
        Me.sohd.HeaderText = "Số Hóa đơn"
        Me.sohd.Name = "sohd"
        '
        'mblcarrier
        '
        Me.mblcarrier.DataPropertyName = "mblcarrier"
        Me.mblcarrier.HeaderText = "MBL (Carrier)"
        Me.mblcarrier.Name = "mblcarrier"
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
        Me.Ngay.HeaderText = "Ngày phiếu chi"
        Me.Ngay.Name = "Ngay"
        '
        'bank
        '
        Me.bank.DataPropertyName = "bank"
        Me.bank.HeaderText = "Bank"
        Me.bank.Name = "bank"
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
        'BillNo
        '
        Me.BillNo.DataPropertyName = "BillNo"
        Me.BillNo.HeaderText = "BillNo"
        Me.BillNo.Name = "BillNo"
        '
        'MethodPayment
        '
        Me.MethodPayment.DataPropertyName = "PTTT"
        Me.MethodPayment.HeaderText = "Method Payment"
        Me.MethodPayment.Name = "MethodPayment"
        '
        'sotien
        '
        Me.sotien.DataPropertyName = "sotien"
        Me.sotien.HeaderText = "Số tiền"
        Me.sotien.Name = "sotien"
        '
        'Currency
        '
        Me.Currency.DataPropertyName = "Currency"
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        '
        'Tigia
        '
        Me.Tigia.DataPropertyName = "tigia"
        Me.Tigia.HeaderText = "Tỉ giá"
        Me.Tigia.Name = "Tigia"
        '
        'Nguoinoptien
        '
        Me.Nguoinoptien.DataPropertyName = "Nguoinoptien"
        Me.Nguoinoptien.HeaderText = "Người nhận tiền"
        Me.Nguoinoptien.Name = "Nguoinoptien"
        '
        'thoihanhoantamung
        '
        Me.thoihanhoantamung.DataPropertyName = "thoihanhoantamung"
        Me.thoihanhoantamung.HeaderText = "Thời hạn hoàn tạm ứng"
        Me.thoihanhoantamung.Name = "thoihanhoantamung"
        Me.thoihanhoantamung.Visible = False
        '
        'ngaydi
        '
        Me.ngaydi.DataPropertyName = "ngaydi"
        Me.ngaydi.HeaderText = "Ngày đi"
        Me.ngaydi.Name = "ngaydi"
        Me.ngaydi.Visible = False
        '
        'ngayve
        '
        Me.ngayve.DataPropertyName = "ngayve"
        Me.ngayve.HeaderText = "Ngày về"
        Me.ngayve.Name = "ngayve"
        Me.ngayve.Visible = False
        '
        'loai
        '
        Me.loai.DataPropertyName = "mucdich"
        Me.loai.HeaderText = "Loại"
        Me.loai.Name = "loai"
        Me.loai.Visible = False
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
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        dataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = dataGridViewCellStyle4
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.Width = 76
        '
        'UpdateTime
        '
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        dataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        dataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = dataGridViewCellStyle5
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.Width = 96
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(619, 32)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 73
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtShipper
        '
        Me.txtShipper.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtShipper.Location = New System.Drawing.Point(132, 31)
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.Size = New System.Drawing.Size(464, 20)
        Me.txtShipper.TabIndex = 72
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(7, 31)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 71
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuEdit, Me.smnuExportExcel, Me.PrintToolStripMenuItem, Me.FilterToolStripMenuItem, Me.InputDetailsToolStripMenuItem, Me.StaticiToolStripMenuItem, Me.RefreshToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip.TabIndex = 76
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
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DALNORELToolStripMenuItem, Me.BELSATECToolStripMenuItem, Me.ALVARAToolStripMenuItem, Me.CashLoanALVARAToolStripMenuItem})
        Me.PrintToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'DALNORELToolStripMenuItem
        '
        Me.DALNORELToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.DALNORELToolStripMenuItem.Name = "DALNORELToolStripMenuItem"
        Me.DALNORELToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.DALNORELToolStripMenuItem.Text = "DALNOREL"
        '
        'BELSATECToolStripMenuItem
        '
        Me.BELSATECToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.BELSATECToolStripMenuItem.Name = "BELSATECToolStripMenuItem"
        Me.BELSATECToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.BELSATECToolStripMenuItem.Text = "BELSATEC"
        '
        'ALVARAToolStripMenuItem
        '
        Me.ALVARAToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ALVARAToolStripMenuItem.Name = "ALVARAToolStripMenuItem"
        Me.ALVARAToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.ALVARAToolStripMenuItem.Text = "ALVARA"
        '
        'CashLoanALVARAToolStripMenuItem
        '
        Me.CashLoanALVARAToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CashLoanALVARAToolStripMenuItem.Name = "CashLoanALVARAToolStripMenuItem"
        Me.CashLoanALVARAToolStripMenuItem.Text = "Cash Loan ALVARA"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.FilterToolStripMenuItem.Text = "Filter"
        Me.FilterToolStripMenuItem.Visible = False
        '
        'InputDetailsToolStripMenuItem
        '
        Me.InputDetailsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.InputDetailsToolStripMenuItem.Name = "InputDetailsToolStripMenuItem"
        Me.InputDetailsToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.InputDetailsToolStripMenuItem.Text = "Input Details"
        Me.InputDetailsToolStripMenuItem.Visible = False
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
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 592)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip1.TabIndex = 77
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
        'txtvesselVoy
        '
        Me.txtvesselVoy.BackColor = System.Drawing.Color.White
        Me.txtvesselVoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvesselVoy.ForeColor = System.Drawing.Color.Black
        Me.txtvesselVoy.Location = New System.Drawing.Point(451, 170)
        Me.txtvesselVoy.Name = "txtvesselVoy"
        Me.txtvesselVoy.Size = New System.Drawing.Size(135, 22)
        Me.txtvesselVoy.TabIndex = 166
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Purple
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(318, 176)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 13)
        Me.Label35.TabIndex = 165
        Me.Label35.Text = "Vessel/Voy :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPhieuchi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 614)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdTaxInvoice)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtShipper)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPhieuchi"
        Me.Text = "Phiếu chi"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgdCus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgdTaxInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

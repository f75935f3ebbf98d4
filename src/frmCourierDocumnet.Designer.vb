Partial Class frmCourierDocumnet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCourierDocumnet))
        Me.txtnoiden = New System.Windows.Forms.COMBOBOX
        Me.txtghichu = New System.Windows.Forms.TEXTBOX
        Me.Label146 = New System.Windows.Forms.Label
        Me.txtnguoinhan = New System.Windows.Forms.TEXTBOX
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.txtgionhan = New System.Windows.Forms.TEXTBOX
        Me.Button25 = New System.Windows.Forms.Button
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.txtngaynhan = New System.Windows.Forms.TEXTBOX
        Me.Label143 = New System.Windows.Forms.Label
        Me.txtmathang = New System.Windows.Forms.TEXTBOX
        Me.Label142 = New System.Windows.Forms.Label
        Me.txtCBM = New System.Windows.Forms.TEXTBOX
        Me.Label141 = New System.Windows.Forms.Label
        Me.txttrongluongdo = New System.Windows.Forms.TEXTBOX
        Me.Label140 = New System.Windows.Forms.Label
        Me.txttrongluongcan = New System.Windows.Forms.TEXTBOX
        Me.Label139 = New System.Windows.Forms.Label
        Me.txtsokien = New System.Windows.Forms.TEXTBOX
        Me.Label138 = New System.Windows.Forms.Label
        Me.cboloaihang = New System.Windows.Forms.COMBOBOX
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.TXTmaWB = New System.Windows.Forms.TEXTBOX
        Me.Label133 = New System.Windows.Forms.Label
        Me.txtmatacvuHAWB = New System.Windows.Forms.TEXTBOX
        Me.Button24 = New System.Windows.Forms.Button
        Me.txtngayPs = New System.Windows.Forms.TEXTBOX
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtprofit = New System.Windows.Forms.TEXTBOX
        Me.txtcom = New System.Windows.Forms.TEXTBOX
        Me.txttilecom = New System.Windows.Forms.TEXTBOX
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtcur = New System.Windows.Forms.TEXTBOX
        Me.txtfixPrice = New System.Windows.Forms.TEXTBOX
        Me.txtfixkg = New System.Windows.Forms.TEXTBOX
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.txtpricep8 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp8 = New System.Windows.Forms.TEXTBOX
        Me.txtpricep7 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp7 = New System.Windows.Forms.TEXTBOX
        Me.txtpricep6 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp6 = New System.Windows.Forms.TEXTBOX
        Me.txtpricep5 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp5 = New System.Windows.Forms.TEXTBOX
        Me.ttpricep4 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp4 = New System.Windows.Forms.TEXTBOX
        Me.txtpricep3 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp3 = New System.Windows.Forms.TEXTBOX
        Me.txtpricep2 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp2 = New System.Windows.Forms.TEXTBOX
        Me.txtpricep1 = New System.Windows.Forms.TEXTBOX
        Me.txtkgp1 = New System.Windows.Forms.TEXTBOX
        Me.txtpriceFix = New System.Windows.Forms.TEXTBOX
        Me.txtKgfix = New System.Windows.Forms.TEXTBOX
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboPricedebit = New System.Windows.Forms.COMBOBOX
        Me.chkManualDebit = New System.Windows.Forms.CheckBox
        Me.txtAmountdebit = New System.Windows.Forms.TEXTBOX
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtVATdebit = New System.Windows.Forms.TEXTBOX
        Me.txtPhanTramVATDebit = New System.Windows.Forms.TEXTBOX
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPhiAdmin = New System.Windows.Forms.TEXTBOX
        Me.txtphanTramPhiAdmin = New System.Windows.Forms.TEXTBOX
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtphuphiDebit = New System.Windows.Forms.TEXTBOX
        Me.txtphanTramPhuphiDebit = New System.Windows.Forms.TEXTBOX
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TEXTBOX
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtzonedebit = New System.Windows.Forms.TEXTBOX
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtfixkgCredit = New System.Windows.Forms.TEXTBOX
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.txtfixpricecredit = New System.Windows.Forms.TEXTBOX
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.txtpricep8credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp8credit = New System.Windows.Forms.TEXTBOX
        Me.txtpricep7credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp7credit = New System.Windows.Forms.TEXTBOX
        Me.txtpricep6credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp6credit = New System.Windows.Forms.TEXTBOX
        Me.txtpricep5credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp5credit = New System.Windows.Forms.TEXTBOX
        Me.ttpricep4credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp4credit = New System.Windows.Forms.TEXTBOX
        Me.txtpricep3credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp3credit = New System.Windows.Forms.TEXTBOX
        Me.txtpricep2credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp2credit = New System.Windows.Forms.TEXTBOX
        Me.txtpricep1credit = New System.Windows.Forms.TEXTBOX
        Me.txtkgp1credit = New System.Windows.Forms.TEXTBOX
        Me.txtpriceFixcredit = New System.Windows.Forms.TEXTBOX
        Me.txtKgfixcredit = New System.Windows.Forms.TEXTBOX
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbopriceCredit = New System.Windows.Forms.COMBOBOX
        Me.chkManualCredit = New System.Windows.Forms.CheckBox
        Me.txtAmountcredit = New System.Windows.Forms.TEXTBOX
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtVATcredit = New System.Windows.Forms.TEXTBOX
        Me.txtPhanTramVATCredit = New System.Windows.Forms.TEXTBOX
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtphuphiCredit = New System.Windows.Forms.TEXTBOX
        Me.txtphanTramPhuphiCredit = New System.Windows.Forms.TEXTBOX
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCuocphicredit = New System.Windows.Forms.TEXTBOX
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtzoneCredit = New System.Windows.Forms.TEXTBOX
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cbokhachhang = New System.Windows.Forms.COMBOBOX
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbokhachhangVAT = New System.Windows.Forms.COMBOBOX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.txtETD = New System.Windows.Forms.TEXTBOX
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtpETD = New System.Windows.Forms.DateTimePicker
        Me.txtnoidi = New System.Windows.Forms.COMBOBOX
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.chkclose = New System.Windows.Forms.CheckBox
        Me.cbomahang = New System.Windows.Forms.COMBOBOX
        Me.chkBangke = New System.Windows.Forms.RadioButton
        Me.chkDebitnote = New System.Windows.Forms.RadioButton
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.TextBox3 = New System.Windows.Forms.TEXTBOX
        Me.Label19 = New System.Windows.Forms.Label
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.Button9 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TEXTBOX
        Me.Label18 = New System.Windows.Forms.Label
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.cbokhachhangDebit = New System.Windows.Forms.COMBOBOX
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtnhacungcap = New System.Windows.Forms.COMBOBOX
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TEXTBOX
        Me.Label20 = New System.Windows.Forms.Label
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.Button16 = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TEXTBOX
        Me.Label21 = New System.Windows.Forms.Label
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker
        Me.cbokhachhangcredit = New System.Windows.Forms.COMBOBOX
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboSale = New System.Windows.Forms.COMBOBOX
        Me.courierid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.checkprint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.khachangid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.khachhangvatid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayps = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.khachhang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.khachhangvat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nhacungcap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loaihang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mahang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.noidi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.noiden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sokien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.trongluongcan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.trongluongdo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mathang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaynhan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gionhan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.etd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nguoinhan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.othersDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.zoneDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ManualDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CuocDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phuPhiPhantramDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phuPhiDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdminPhanTramDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdminDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vatPhanTramDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vATDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Amountdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.othersCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.zoneCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ManualCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cuocCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phuphiPhantramCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phuPhiCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vatphanTramCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vatCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmountCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tilecom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Com = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.profit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.salename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pay = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.date_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.paycredit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.detailsCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.datecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.close_ = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CONTINUED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dateupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtnoiden
        '
        Me.txtnoiden.BackColor = System.Drawing.Color.LightCyan
        Me.txtnoiden.FormattingEnabled = true
        Me.txtnoiden.Location = New System.Drawing.Point(413, 128)
        Me.txtnoiden.Name = "txtnoiden"
        Me.txtnoiden.Size = New System.Drawing.Size(179, 21)
        Me.txtnoiden.TabIndex = 10
        '
        'txtghichu
        '
        Me.txtghichu.Location = New System.Drawing.Point(412, 232)
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(180, 20)
        Me.txtghichu.TabIndex = 25
        '
        'Label146
        '
        Me.Label146.AutoSize = true
        Me.Label146.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label146.Location = New System.Drawing.Point(353, 235)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(50, 13)
        Me.Label146.TabIndex = 313
        Me.Label146.Text = "Ghi chú :"
        '
        'txtnguoinhan
        '
        Me.txtnguoinhan.Location = New System.Drawing.Point(124, 262)
        Me.txtnguoinhan.Name = "txtnguoinhan"
        Me.txtnguoinhan.Size = New System.Drawing.Size(206, 20)
        Me.txtnguoinhan.TabIndex = 24
        '
        'Label145
        '
        Me.Label145.AutoSize = true
        Me.Label145.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label145.Location = New System.Drawing.Point(15, 265)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(68, 13)
        Me.Label145.TabIndex = 311
        Me.Label145.Text = "Người nhận :"
        '
        'Label144
        '
        Me.Label144.AutoSize = true
        Me.Label144.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label144.Location = New System.Drawing.Point(352, 212)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(56, 13)
        Me.Label144.TabIndex = 310
        Me.Label144.Text = "Giờ nhận :"
        '
        'txtgionhan
        '
        Me.txtgionhan.Location = New System.Drawing.Point(412, 208)
        Me.txtgionhan.Name = "txtgionhan"
        Me.txtgionhan.Size = New System.Drawing.Size(179, 20)
        Me.txtgionhan.TabIndex = 20
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(216, 208)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(14, 23)
        Me.Button25.TabIndex = 19
        Me.Button25.Text = "<"
        Me.Button25.UseVisualStyleBackColor = true
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(233, 209)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker2.TabIndex = 18
        '
        'txtngaynhan
        '
        Me.txtngaynhan.Location = New System.Drawing.Point(124, 209)
        Me.txtngaynhan.Name = "txtngaynhan"
        Me.txtngaynhan.Size = New System.Drawing.Size(79, 20)
        Me.txtngaynhan.TabIndex = 17
        '
        'Label143
        '
        Me.Label143.AutoSize = true
        Me.Label143.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label143.Location = New System.Drawing.Point(15, 212)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(65, 13)
        Me.Label143.TabIndex = 305
        Me.Label143.Text = "Ngày nhận :"
        '
        'txtmathang
        '
        Me.txtmathang.Location = New System.Drawing.Point(124, 183)
        Me.txtmathang.Name = "txtmathang"
        Me.txtmathang.Size = New System.Drawing.Size(179, 20)
        Me.txtmathang.TabIndex = 16
        '
        'Label142
        '
        Me.Label142.AutoSize = true
        Me.Label142.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label142.Location = New System.Drawing.Point(15, 186)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(58, 13)
        Me.Label142.TabIndex = 303
        Me.Label142.Text = "Mặt hàng :"
        '
        'txtCBM
        '
        Me.txtCBM.Location = New System.Drawing.Point(472, 155)
        Me.txtCBM.Name = "txtCBM"
        Me.txtCBM.Size = New System.Drawing.Size(89, 20)
        Me.txtCBM.TabIndex = 14
        '
        'Label141
        '
        Me.Label141.AutoSize = true
        Me.Label141.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label141.Location = New System.Drawing.Point(430, 158)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(36, 13)
        Me.Label141.TabIndex = 301
        Me.Label141.Text = "CBM :"
        '
        'txttrongluongdo
        '
        Me.txttrongluongdo.BackColor = System.Drawing.Color.LightCyan
        Me.txttrongluongdo.Location = New System.Drawing.Point(309, 155)
        Me.txttrongluongdo.Name = "txttrongluongdo"
        Me.txttrongluongdo.Size = New System.Drawing.Size(89, 20)
        Me.txttrongluongdo.TabIndex = 13
        '
        'Label140
        '
        Me.Label140.AutoSize = true
        Me.Label140.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label140.Location = New System.Drawing.Point(217, 158)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(86, 13)
        Me.Label140.TabIndex = 299
        Me.Label140.Text = "Trọng lượng đo :"
        '
        'txttrongluongcan
        '
        Me.txttrongluongcan.BackColor = System.Drawing.Color.LightCyan
        Me.txttrongluongcan.Location = New System.Drawing.Point(124, 155)
        Me.txttrongluongcan.Name = "txttrongluongcan"
        Me.txttrongluongcan.Size = New System.Drawing.Size(79, 20)
        Me.txttrongluongcan.TabIndex = 12
        '
        'Label139
        '
        Me.Label139.AutoSize = true
        Me.Label139.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label139.Location = New System.Drawing.Point(15, 158)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(91, 13)
        Me.Label139.TabIndex = 297
        Me.Label139.Text = "Trọng lượng cân :"
        '
        'txtsokien
        '
        Me.txtsokien.Location = New System.Drawing.Point(124, 127)
        Me.txtsokien.Name = "txtsokien"
        Me.txtsokien.Size = New System.Drawing.Size(179, 20)
        Me.txtsokien.TabIndex = 11
        '
        'Label138
        '
        Me.Label138.AutoSize = true
        Me.Label138.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label138.Location = New System.Drawing.Point(15, 130)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(49, 13)
        Me.Label138.TabIndex = 295
        Me.Label138.Text = "Số kiện :"
        '
        'cboloaihang
        '
        Me.cboloaihang.BackColor = System.Drawing.Color.LightCyan
        Me.cboloaihang.FormattingEnabled = true
        Me.cboloaihang.Items.AddRange(New Object() {"1-Hàng Nhập", "2-Hàng Xuất", "3-Hàng nội địa nhập", "4-Hàng nội địa xuất"})
        Me.cboloaihang.Location = New System.Drawing.Point(485, 102)
        Me.cboloaihang.Name = "cboloaihang"
        Me.cboloaihang.Size = New System.Drawing.Size(107, 21)
        Me.cboloaihang.TabIndex = 8
        '
        'Label137
        '
        Me.Label137.AutoSize = true
        Me.Label137.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label137.Location = New System.Drawing.Point(330, 105)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(60, 13)
        Me.Label137.TabIndex = 293
        Me.Label137.Text = "Loại hàng :"
        '
        'Label136
        '
        Me.Label136.AutoSize = true
        Me.Label136.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label136.Location = New System.Drawing.Point(330, 131)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(51, 13)
        Me.Label136.TabIndex = 292
        Me.Label136.Text = "Nơi đến :"
        '
        'Label135
        '
        Me.Label135.AutoSize = true
        Me.Label135.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label135.Location = New System.Drawing.Point(15, 104)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(44, 13)
        Me.Label135.TabIndex = 291
        Me.Label135.Text = "Nơi đi  :"
        '
        'Label134
        '
        Me.Label134.AutoSize = true
        Me.Label134.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label134.Location = New System.Drawing.Point(15, 77)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(81, 13)
        Me.Label134.TabIndex = 289
        Me.Label134.Text = "Nhà cung cấp :"
        '
        'TXTmaWB
        '
        Me.TXTmaWB.Location = New System.Drawing.Point(413, 76)
        Me.TXTmaWB.Name = "TXTmaWB"
        Me.TXTmaWB.Size = New System.Drawing.Size(179, 20)
        Me.TXTmaWB.TabIndex = 5
        '
        'Label133
        '
        Me.Label133.AutoSize = true
        Me.Label133.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label133.Location = New System.Drawing.Point(330, 79)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(69, 13)
        Me.Label133.TabIndex = 287
        Me.Label133.Text = "Số (MAWB) :"
        '
        'txtmatacvuHAWB
        '
        Me.txtmatacvuHAWB.Location = New System.Drawing.Point(124, 48)
        Me.txtmatacvuHAWB.Name = "txtmatacvuHAWB"
        Me.txtmatacvuHAWB.Size = New System.Drawing.Size(179, 20)
        Me.txtmatacvuHAWB.TabIndex = 4
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(189, 14)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(14, 23)
        Me.Button24.TabIndex = 0
        Me.Button24.Text = "<"
        Me.Button24.UseVisualStyleBackColor = true
        '
        'txtngayPs
        '
        Me.txtngayPs.Location = New System.Drawing.Point(83, 15)
        Me.txtngayPs.Name = "txtngayPs"
        Me.txtngayPs.ReadOnly = true
        Me.txtngayPs.Size = New System.Drawing.Size(100, 20)
        Me.txtngayPs.TabIndex = 281
        '
        'Label132
        '
        Me.Label132.AutoSize = true
        Me.Label132.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label132.Location = New System.Drawing.Point(15, 51)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(103, 13)
        Me.Label132.TabIndex = 285
        Me.Label132.Text = "Mã tác vụ (HAWB) :"
        '
        'Label131
        '
        Me.Label131.AutoSize = true
        Me.Label131.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label131.Location = New System.Drawing.Point(15, 20)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(53, 13)
        Me.Label131.TabIndex = 284
        Me.Label131.Text = "Ngày Ps :"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(206, 15)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtprofit)
        Me.GroupBox1.Controls.Add(Me.txtcom)
        Me.GroupBox1.Controls.Add(Me.txttilecom)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtcur)
        Me.GroupBox1.Controls.Add(Me.txtfixPrice)
        Me.GroupBox1.Controls.Add(Me.txtfixkg)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.txtpricep8)
        Me.GroupBox1.Controls.Add(Me.txtkgp8)
        Me.GroupBox1.Controls.Add(Me.txtpricep7)
        Me.GroupBox1.Controls.Add(Me.txtkgp7)
        Me.GroupBox1.Controls.Add(Me.txtpricep6)
        Me.GroupBox1.Controls.Add(Me.txtkgp6)
        Me.GroupBox1.Controls.Add(Me.txtpricep5)
        Me.GroupBox1.Controls.Add(Me.txtkgp5)
        Me.GroupBox1.Controls.Add(Me.ttpricep4)
        Me.GroupBox1.Controls.Add(Me.txtkgp4)
        Me.GroupBox1.Controls.Add(Me.txtpricep3)
        Me.GroupBox1.Controls.Add(Me.txtkgp3)
        Me.GroupBox1.Controls.Add(Me.txtpricep2)
        Me.GroupBox1.Controls.Add(Me.txtkgp2)
        Me.GroupBox1.Controls.Add(Me.txtpricep1)
        Me.GroupBox1.Controls.Add(Me.txtkgp1)
        Me.GroupBox1.Controls.Add(Me.txtpriceFix)
        Me.GroupBox1.Controls.Add(Me.txtKgfix)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cboPricedebit)
        Me.GroupBox1.Controls.Add(Me.chkManualDebit)
        Me.GroupBox1.Controls.Add(Me.txtAmountdebit)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtVATdebit)
        Me.GroupBox1.Controls.Add(Me.txtPhanTramVATDebit)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtPhiAdmin)
        Me.GroupBox1.Controls.Add(Me.txtphanTramPhiAdmin)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtphuphiDebit)
        Me.GroupBox1.Controls.Add(Me.txtphanTramPhuphiDebit)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtzonedebit)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 286)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(356, 252)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Debit"
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.Location = New System.Drawing.Point(31, 210)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 13)
        Me.Label24.TabIndex = 380
        Me.Label24.Text = "Profit :"
        '
        'txtprofit
        '
        Me.txtprofit.Enabled = false
        Me.txtprofit.Location = New System.Drawing.Point(34, 227)
        Me.txtprofit.Name = "txtprofit"
        Me.txtprofit.Size = New System.Drawing.Size(82, 20)
        Me.txtprofit.TabIndex = 378
        Me.txtprofit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtcom
        '
        Me.txtcom.Enabled = false
        Me.txtcom.Location = New System.Drawing.Point(33, 185)
        Me.txtcom.Name = "txtcom"
        Me.txtcom.Size = New System.Drawing.Size(82, 20)
        Me.txtcom.TabIndex = 378
        Me.txtcom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txttilecom
        '
        Me.txttilecom.Enabled = false
        Me.txttilecom.Location = New System.Drawing.Point(75, 162)
        Me.txttilecom.Name = "txttilecom"
        Me.txttilecom.Size = New System.Drawing.Size(41, 20)
        Me.txttilecom.TabIndex = 377
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(30, 165)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 379
        Me.Label22.Text = "Comm :"
        '
        'txtcur
        '
        Me.txtcur.Location = New System.Drawing.Point(45, 134)
        Me.txtcur.Name = "txtcur"
        Me.txtcur.Size = New System.Drawing.Size(53, 20)
        Me.txtcur.TabIndex = 376
        '
        'txtfixPrice
        '
        Me.txtfixPrice.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfixPrice.Enabled = false
        Me.txtfixPrice.Location = New System.Drawing.Point(45, 108)
        Me.txtfixPrice.Name = "txtfixPrice"
        Me.txtfixPrice.Size = New System.Drawing.Size(53, 20)
        Me.txtfixPrice.TabIndex = 375
        '
        'txtfixkg
        '
        Me.txtfixkg.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfixkg.Enabled = false
        Me.txtfixkg.Location = New System.Drawing.Point(45, 87)
        Me.txtfixkg.Name = "txtfixkg"
        Me.txtfixkg.Size = New System.Drawing.Size(53, 20)
        Me.txtfixkg.TabIndex = 374
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = true
        Me.RadioButton2.Location = New System.Drawing.Point(15, 99)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton2.TabIndex = 373
        Me.RadioButton2.UseVisualStyleBackColor = true
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = true
        Me.RadioButton1.Checked = true
        Me.RadioButton1.Location = New System.Drawing.Point(15, 54)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 372
        Me.RadioButton1.TabStop = true
        Me.RadioButton1.UseVisualStyleBackColor = true
        '
        'txtpricep8
        '
        Me.txtpricep8.Enabled = false
        Me.txtpricep8.Location = New System.Drawing.Point(323, 62)
        Me.txtpricep8.Name = "txtpricep8"
        Me.txtpricep8.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep8.TabIndex = 371
        '
        'txtkgp8
        '
        Me.txtkgp8.Enabled = false
        Me.txtkgp8.Location = New System.Drawing.Point(323, 41)
        Me.txtkgp8.Name = "txtkgp8"
        Me.txtkgp8.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp8.TabIndex = 370
        '
        'txtpricep7
        '
        Me.txtpricep7.Enabled = false
        Me.txtpricep7.Location = New System.Drawing.Point(293, 62)
        Me.txtpricep7.Name = "txtpricep7"
        Me.txtpricep7.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep7.TabIndex = 369
        '
        'txtkgp7
        '
        Me.txtkgp7.Enabled = false
        Me.txtkgp7.Location = New System.Drawing.Point(293, 41)
        Me.txtkgp7.Name = "txtkgp7"
        Me.txtkgp7.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp7.TabIndex = 368
        '
        'txtpricep6
        '
        Me.txtpricep6.Enabled = false
        Me.txtpricep6.Location = New System.Drawing.Point(262, 62)
        Me.txtpricep6.Name = "txtpricep6"
        Me.txtpricep6.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep6.TabIndex = 367
        '
        'txtkgp6
        '
        Me.txtkgp6.Enabled = false
        Me.txtkgp6.Location = New System.Drawing.Point(262, 41)
        Me.txtkgp6.Name = "txtkgp6"
        Me.txtkgp6.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp6.TabIndex = 366
        '
        'txtpricep5
        '
        Me.txtpricep5.Enabled = false
        Me.txtpricep5.Location = New System.Drawing.Point(232, 62)
        Me.txtpricep5.Name = "txtpricep5"
        Me.txtpricep5.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep5.TabIndex = 365
        '
        'txtkgp5
        '
        Me.txtkgp5.Enabled = false
        Me.txtkgp5.Location = New System.Drawing.Point(232, 41)
        Me.txtkgp5.Name = "txtkgp5"
        Me.txtkgp5.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp5.TabIndex = 364
        '
        'ttpricep4
        '
        Me.ttpricep4.Enabled = false
        Me.ttpricep4.Location = New System.Drawing.Point(201, 62)
        Me.ttpricep4.Name = "ttpricep4"
        Me.ttpricep4.Size = New System.Drawing.Size(29, 20)
        Me.ttpricep4.TabIndex = 363
        '
        'txtkgp4
        '
        Me.txtkgp4.Enabled = false
        Me.txtkgp4.Location = New System.Drawing.Point(201, 41)
        Me.txtkgp4.Name = "txtkgp4"
        Me.txtkgp4.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp4.TabIndex = 362
        '
        'txtpricep3
        '
        Me.txtpricep3.Enabled = false
        Me.txtpricep3.Location = New System.Drawing.Point(169, 62)
        Me.txtpricep3.Name = "txtpricep3"
        Me.txtpricep3.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep3.TabIndex = 361
        '
        'txtkgp3
        '
        Me.txtkgp3.Enabled = false
        Me.txtkgp3.Location = New System.Drawing.Point(169, 41)
        Me.txtkgp3.Name = "txtkgp3"
        Me.txtkgp3.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp3.TabIndex = 360
        '
        'txtpricep2
        '
        Me.txtpricep2.Enabled = false
        Me.txtpricep2.Location = New System.Drawing.Point(137, 62)
        Me.txtpricep2.Name = "txtpricep2"
        Me.txtpricep2.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep2.TabIndex = 359
        '
        'txtkgp2
        '
        Me.txtkgp2.Enabled = false
        Me.txtkgp2.Location = New System.Drawing.Point(137, 41)
        Me.txtkgp2.Name = "txtkgp2"
        Me.txtkgp2.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp2.TabIndex = 358
        '
        'txtpricep1
        '
        Me.txtpricep1.Enabled = false
        Me.txtpricep1.Location = New System.Drawing.Point(104, 62)
        Me.txtpricep1.Name = "txtpricep1"
        Me.txtpricep1.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep1.TabIndex = 357
        '
        'txtkgp1
        '
        Me.txtkgp1.Enabled = false
        Me.txtkgp1.Location = New System.Drawing.Point(104, 41)
        Me.txtkgp1.Name = "txtkgp1"
        Me.txtkgp1.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp1.TabIndex = 356
        '
        'txtpriceFix
        '
        Me.txtpriceFix.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpriceFix.Enabled = false
        Me.txtpriceFix.Location = New System.Drawing.Point(45, 62)
        Me.txtpriceFix.Name = "txtpriceFix"
        Me.txtpriceFix.Size = New System.Drawing.Size(53, 20)
        Me.txtpriceFix.TabIndex = 355
        '
        'txtKgfix
        '
        Me.txtKgfix.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtKgfix.Enabled = false
        Me.txtKgfix.Location = New System.Drawing.Point(45, 41)
        Me.txtKgfix.Name = "txtKgfix"
        Me.txtKgfix.Size = New System.Drawing.Size(53, 20)
        Me.txtKgfix.TabIndex = 354
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(306, 94)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(35, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Get"
        Me.Button5.UseVisualStyleBackColor = true
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(8, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 353
        Me.Label15.Text = "Others :"
        '
        'cboPricedebit
        '
        Me.cboPricedebit.DropDownWidth = 400
        Me.cboPricedebit.FormattingEnabled = true
        Me.cboPricedebit.Location = New System.Drawing.Point(80, 12)
        Me.cboPricedebit.Name = "cboPricedebit"
        Me.cboPricedebit.Size = New System.Drawing.Size(234, 21)
        Me.cboPricedebit.TabIndex = 0
        '
        'chkManualDebit
        '
        Me.chkManualDebit.AutoSize = true
        Me.chkManualDebit.Location = New System.Drawing.Point(246, 100)
        Me.chkManualDebit.Name = "chkManualDebit"
        Me.chkManualDebit.Size = New System.Drawing.Size(61, 17)
        Me.chkManualDebit.TabIndex = 2
        Me.chkManualDebit.Text = "Manual"
        Me.chkManualDebit.UseVisualStyleBackColor = true
        '
        'txtAmountdebit
        '
        Me.txtAmountdebit.Location = New System.Drawing.Point(234, 227)
        Me.txtAmountdebit.Name = "txtAmountdebit"
        Me.txtAmountdebit.Size = New System.Drawing.Size(114, 20)
        Me.txtAmountdebit.TabIndex = 11
        Me.txtAmountdebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(162, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 316
        Me.Label8.Text = "Amount :"
        '
        'txtVATdebit
        '
        Me.txtVATdebit.Enabled = false
        Me.txtVATdebit.Location = New System.Drawing.Point(280, 201)
        Me.txtVATdebit.Name = "txtVATdebit"
        Me.txtVATdebit.Size = New System.Drawing.Size(67, 20)
        Me.txtVATdebit.TabIndex = 10
        Me.txtVATdebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPhanTramVATDebit
        '
        Me.txtPhanTramVATDebit.Enabled = false
        Me.txtPhanTramVATDebit.Location = New System.Drawing.Point(234, 201)
        Me.txtPhanTramVATDebit.Name = "txtPhanTramVATDebit"
        Me.txtPhanTramVATDebit.Size = New System.Drawing.Size(41, 20)
        Me.txtPhanTramVATDebit.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(162, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 313
        Me.Label7.Text = "VAT :"
        '
        'txtPhiAdmin
        '
        Me.txtPhiAdmin.Enabled = false
        Me.txtPhiAdmin.Location = New System.Drawing.Point(280, 175)
        Me.txtPhiAdmin.Name = "txtPhiAdmin"
        Me.txtPhiAdmin.Size = New System.Drawing.Size(67, 20)
        Me.txtPhiAdmin.TabIndex = 8
        Me.txtPhiAdmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtphanTramPhiAdmin
        '
        Me.txtphanTramPhiAdmin.Enabled = false
        Me.txtphanTramPhiAdmin.Location = New System.Drawing.Point(234, 175)
        Me.txtphanTramPhiAdmin.Name = "txtphanTramPhiAdmin"
        Me.txtphanTramPhiAdmin.Size = New System.Drawing.Size(41, 20)
        Me.txtphanTramPhiAdmin.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(162, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 310
        Me.Label6.Text = "Admin phí :"
        '
        'txtphuphiDebit
        '
        Me.txtphuphiDebit.Enabled = false
        Me.txtphuphiDebit.Location = New System.Drawing.Point(280, 149)
        Me.txtphuphiDebit.Name = "txtphuphiDebit"
        Me.txtphuphiDebit.Size = New System.Drawing.Size(67, 20)
        Me.txtphuphiDebit.TabIndex = 6
        Me.txtphuphiDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtphanTramPhuphiDebit
        '
        Me.txtphanTramPhuphiDebit.Enabled = false
        Me.txtphanTramPhuphiDebit.Location = New System.Drawing.Point(234, 149)
        Me.txtphanTramPhuphiDebit.Name = "txtphanTramPhuphiDebit"
        Me.txtphanTramPhuphiDebit.Size = New System.Drawing.Size(41, 20)
        Me.txtphanTramPhuphiDebit.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(162, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 307
        Me.Label5.Text = "Phụ phí :"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = false
        Me.TextBox1.Location = New System.Drawing.Point(234, 123)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(114, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(162, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 305
        Me.Label4.Text = "Cước phí :"
        '
        'txtzonedebit
        '
        Me.txtzonedebit.Location = New System.Drawing.Point(186, 97)
        Me.txtzonedebit.Name = "txtzonedebit"
        Me.txtzonedebit.Size = New System.Drawing.Size(55, 20)
        Me.txtzonedebit.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(144, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 303
        Me.Label3.Text = "Zone :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtfixkgCredit)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.txtfixpricecredit)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.txtpricep8credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp8credit)
        Me.GroupBox2.Controls.Add(Me.txtpricep7credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp7credit)
        Me.GroupBox2.Controls.Add(Me.txtpricep6credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp6credit)
        Me.GroupBox2.Controls.Add(Me.txtpricep5credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp5credit)
        Me.GroupBox2.Controls.Add(Me.ttpricep4credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp4credit)
        Me.GroupBox2.Controls.Add(Me.txtpricep3credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp3credit)
        Me.GroupBox2.Controls.Add(Me.txtpricep2credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp2credit)
        Me.GroupBox2.Controls.Add(Me.txtpricep1credit)
        Me.GroupBox2.Controls.Add(Me.txtkgp1credit)
        Me.GroupBox2.Controls.Add(Me.txtpriceFixcredit)
        Me.GroupBox2.Controls.Add(Me.txtKgfixcredit)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cbopriceCredit)
        Me.GroupBox2.Controls.Add(Me.chkManualCredit)
        Me.GroupBox2.Controls.Add(Me.txtAmountcredit)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtVATcredit)
        Me.GroupBox2.Controls.Add(Me.txtPhanTramVATCredit)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtphuphiCredit)
        Me.GroupBox2.Controls.Add(Me.txtphanTramPhuphiCredit)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtCuocphicredit)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtzoneCredit)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox2.Location = New System.Drawing.Point(365, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 250)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Credit"
        '
        'txtfixkgCredit
        '
        Me.txtfixkgCredit.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfixkgCredit.Enabled = false
        Me.txtfixkgCredit.Location = New System.Drawing.Point(23, 91)
        Me.txtfixkgCredit.Name = "txtfixkgCredit"
        Me.txtfixkgCredit.Size = New System.Drawing.Size(53, 20)
        Me.txtfixkgCredit.TabIndex = 482
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = true
        Me.RadioButton4.Checked = true
        Me.RadioButton4.Location = New System.Drawing.Point(6, 105)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton4.TabIndex = 481
        Me.RadioButton4.TabStop = true
        Me.RadioButton4.UseVisualStyleBackColor = true
        '
        'txtfixpricecredit
        '
        Me.txtfixpricecredit.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfixpricecredit.Enabled = false
        Me.txtfixpricecredit.Location = New System.Drawing.Point(23, 112)
        Me.txtfixpricecredit.Name = "txtfixpricecredit"
        Me.txtfixpricecredit.Size = New System.Drawing.Size(53, 20)
        Me.txtfixpricecredit.TabIndex = 480
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = true
        Me.RadioButton3.Location = New System.Drawing.Point(6, 59)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 478
        Me.RadioButton3.UseVisualStyleBackColor = true
        '
        'txtpricep8credit
        '
        Me.txtpricep8credit.Enabled = false
        Me.txtpricep8credit.Location = New System.Drawing.Point(286, 66)
        Me.txtpricep8credit.Name = "txtpricep8credit"
        Me.txtpricep8credit.Size = New System.Drawing.Size(31, 20)
        Me.txtpricep8credit.TabIndex = 477
        '
        'txtkgp8credit
        '
        Me.txtkgp8credit.Enabled = false
        Me.txtkgp8credit.Location = New System.Drawing.Point(286, 45)
        Me.txtkgp8credit.Name = "txtkgp8credit"
        Me.txtkgp8credit.Size = New System.Drawing.Size(31, 20)
        Me.txtkgp8credit.TabIndex = 476
        '
        'txtpricep7credit
        '
        Me.txtpricep7credit.Enabled = false
        Me.txtpricep7credit.Location = New System.Drawing.Point(256, 66)
        Me.txtpricep7credit.Name = "txtpricep7credit"
        Me.txtpricep7credit.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep7credit.TabIndex = 475
        '
        'txtkgp7credit
        '
        Me.txtkgp7credit.Enabled = false
        Me.txtkgp7credit.Location = New System.Drawing.Point(256, 45)
        Me.txtkgp7credit.Name = "txtkgp7credit"
        Me.txtkgp7credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp7credit.TabIndex = 474
        '
        'txtpricep6credit
        '
        Me.txtpricep6credit.Enabled = false
        Me.txtpricep6credit.Location = New System.Drawing.Point(225, 66)
        Me.txtpricep6credit.Name = "txtpricep6credit"
        Me.txtpricep6credit.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep6credit.TabIndex = 473
        '
        'txtkgp6credit
        '
        Me.txtkgp6credit.Enabled = false
        Me.txtkgp6credit.Location = New System.Drawing.Point(225, 45)
        Me.txtkgp6credit.Name = "txtkgp6credit"
        Me.txtkgp6credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp6credit.TabIndex = 472
        '
        'txtpricep5credit
        '
        Me.txtpricep5credit.Enabled = false
        Me.txtpricep5credit.Location = New System.Drawing.Point(195, 66)
        Me.txtpricep5credit.Name = "txtpricep5credit"
        Me.txtpricep5credit.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep5credit.TabIndex = 471
        '
        'txtkgp5credit
        '
        Me.txtkgp5credit.Enabled = false
        Me.txtkgp5credit.Location = New System.Drawing.Point(195, 45)
        Me.txtkgp5credit.Name = "txtkgp5credit"
        Me.txtkgp5credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp5credit.TabIndex = 470
        '
        'ttpricep4credit
        '
        Me.ttpricep4credit.Enabled = false
        Me.ttpricep4credit.Location = New System.Drawing.Point(166, 66)
        Me.ttpricep4credit.Name = "ttpricep4credit"
        Me.ttpricep4credit.Size = New System.Drawing.Size(29, 20)
        Me.ttpricep4credit.TabIndex = 469
        '
        'txtkgp4credit
        '
        Me.txtkgp4credit.Enabled = false
        Me.txtkgp4credit.Location = New System.Drawing.Point(166, 45)
        Me.txtkgp4credit.Name = "txtkgp4credit"
        Me.txtkgp4credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp4credit.TabIndex = 468
        '
        'txtpricep3credit
        '
        Me.txtpricep3credit.Enabled = false
        Me.txtpricep3credit.Location = New System.Drawing.Point(136, 66)
        Me.txtpricep3credit.Name = "txtpricep3credit"
        Me.txtpricep3credit.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep3credit.TabIndex = 467
        '
        'txtkgp3credit
        '
        Me.txtkgp3credit.Enabled = false
        Me.txtkgp3credit.Location = New System.Drawing.Point(136, 45)
        Me.txtkgp3credit.Name = "txtkgp3credit"
        Me.txtkgp3credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp3credit.TabIndex = 466
        '
        'txtpricep2credit
        '
        Me.txtpricep2credit.Enabled = false
        Me.txtpricep2credit.Location = New System.Drawing.Point(106, 66)
        Me.txtpricep2credit.Name = "txtpricep2credit"
        Me.txtpricep2credit.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep2credit.TabIndex = 465
        '
        'txtkgp2credit
        '
        Me.txtkgp2credit.Enabled = false
        Me.txtkgp2credit.Location = New System.Drawing.Point(106, 45)
        Me.txtkgp2credit.Name = "txtkgp2credit"
        Me.txtkgp2credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp2credit.TabIndex = 464
        '
        'txtpricep1credit
        '
        Me.txtpricep1credit.Enabled = false
        Me.txtpricep1credit.Location = New System.Drawing.Point(76, 66)
        Me.txtpricep1credit.Name = "txtpricep1credit"
        Me.txtpricep1credit.Size = New System.Drawing.Size(29, 20)
        Me.txtpricep1credit.TabIndex = 463
        '
        'txtkgp1credit
        '
        Me.txtkgp1credit.Enabled = false
        Me.txtkgp1credit.Location = New System.Drawing.Point(76, 45)
        Me.txtkgp1credit.Name = "txtkgp1credit"
        Me.txtkgp1credit.Size = New System.Drawing.Size(29, 20)
        Me.txtkgp1credit.TabIndex = 462
        '
        'txtpriceFixcredit
        '
        Me.txtpriceFixcredit.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpriceFixcredit.Enabled = false
        Me.txtpriceFixcredit.Location = New System.Drawing.Point(22, 66)
        Me.txtpriceFixcredit.Name = "txtpriceFixcredit"
        Me.txtpriceFixcredit.Size = New System.Drawing.Size(53, 20)
        Me.txtpriceFixcredit.TabIndex = 461
        '
        'txtKgfixcredit
        '
        Me.txtKgfixcredit.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtKgfixcredit.Enabled = false
        Me.txtKgfixcredit.Location = New System.Drawing.Point(22, 45)
        Me.txtKgfixcredit.Name = "txtKgfixcredit"
        Me.txtKgfixcredit.Size = New System.Drawing.Size(53, 20)
        Me.txtKgfixcredit.TabIndex = 460
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(279, 95)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 23)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Get"
        Me.Button7.UseVisualStyleBackColor = true
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(8, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 352
        Me.Label11.Text = "Others :"
        '
        'cbopriceCredit
        '
        Me.cbopriceCredit.DropDownWidth = 400
        Me.cbopriceCredit.FormattingEnabled = true
        Me.cbopriceCredit.Location = New System.Drawing.Point(81, 18)
        Me.cbopriceCredit.Name = "cbopriceCredit"
        Me.cbopriceCredit.Size = New System.Drawing.Size(233, 21)
        Me.cbopriceCredit.TabIndex = 0
        '
        'chkManualCredit
        '
        Me.chkManualCredit.AutoSize = true
        Me.chkManualCredit.Location = New System.Drawing.Point(253, 119)
        Me.chkManualCredit.Name = "chkManualCredit"
        Me.chkManualCredit.Size = New System.Drawing.Size(61, 17)
        Me.chkManualCredit.TabIndex = 2
        Me.chkManualCredit.Text = "Manual"
        Me.chkManualCredit.UseVisualStyleBackColor = true
        '
        'txtAmountcredit
        '
        Me.txtAmountcredit.Location = New System.Drawing.Point(193, 221)
        Me.txtAmountcredit.Name = "txtAmountcredit"
        Me.txtAmountcredit.Size = New System.Drawing.Size(121, 20)
        Me.txtAmountcredit.TabIndex = 9
        Me.txtAmountcredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(121, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 348
        Me.Label9.Text = "Amount :"
        '
        'txtVATcredit
        '
        Me.txtVATcredit.Enabled = false
        Me.txtVATcredit.Location = New System.Drawing.Point(240, 195)
        Me.txtVATcredit.Name = "txtVATcredit"
        Me.txtVATcredit.Size = New System.Drawing.Size(74, 20)
        Me.txtVATcredit.TabIndex = 8
        Me.txtVATcredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPhanTramVATCredit
        '
        Me.txtPhanTramVATCredit.Enabled = false
        Me.txtPhanTramVATCredit.Location = New System.Drawing.Point(193, 195)
        Me.txtPhanTramVATCredit.Name = "txtPhanTramVATCredit"
        Me.txtPhanTramVATCredit.Size = New System.Drawing.Size(41, 20)
        Me.txtPhanTramVATCredit.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(121, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 345
        Me.Label10.Text = "VAT :"
        '
        'txtphuphiCredit
        '
        Me.txtphuphiCredit.Enabled = false
        Me.txtphuphiCredit.Location = New System.Drawing.Point(240, 168)
        Me.txtphuphiCredit.Name = "txtphuphiCredit"
        Me.txtphuphiCredit.Size = New System.Drawing.Size(74, 20)
        Me.txtphuphiCredit.TabIndex = 6
        Me.txtphuphiCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtphanTramPhuphiCredit
        '
        Me.txtphanTramPhuphiCredit.Enabled = false
        Me.txtphanTramPhuphiCredit.Location = New System.Drawing.Point(193, 168)
        Me.txtphanTramPhuphiCredit.Name = "txtphanTramPhuphiCredit"
        Me.txtphanTramPhuphiCredit.Size = New System.Drawing.Size(41, 20)
        Me.txtphanTramPhuphiCredit.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(121, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 339
        Me.Label12.Text = "Phụ phí :"
        '
        'txtCuocphicredit
        '
        Me.txtCuocphicredit.Enabled = false
        Me.txtCuocphicredit.Location = New System.Drawing.Point(193, 142)
        Me.txtCuocphicredit.Name = "txtCuocphicredit"
        Me.txtCuocphicredit.Size = New System.Drawing.Size(121, 20)
        Me.txtCuocphicredit.TabIndex = 4
        Me.txtCuocphicredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(121, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 337
        Me.Label13.Text = "Cước phí :"
        '
        'txtzoneCredit
        '
        Me.txtzoneCredit.Location = New System.Drawing.Point(193, 116)
        Me.txtzoneCredit.Name = "txtzoneCredit"
        Me.txtzoneCredit.Size = New System.Drawing.Size(55, 20)
        Me.txtzoneCredit.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(121, 119)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 335
        Me.Label14.Text = "Zone :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(610, 204)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(610, 261)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = true
        '
        'cbokhachhang
        '
        Me.cbokhachhang.DropDownWidth = 400
        Me.cbokhachhang.FormattingEnabled = true
        Me.cbokhachhang.Items.AddRange(New Object() {"1-Hàng Nhập", "2-Hàng Xuất", "3-Hàng nội địa nhập", "4-Hàng nội địa xuất"})
        Me.cbokhachhang.Location = New System.Drawing.Point(412, 18)
        Me.cbokhachhang.Name = "cbokhachhang"
        Me.cbokhachhang.Size = New System.Drawing.Size(179, 21)
        Me.cbokhachhang.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(311, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 321
        Me.Label1.Text = "Khách hàng :"
        '
        'cbokhachhangVAT
        '
        Me.cbokhachhangVAT.DropDownWidth = 400
        Me.cbokhachhangVAT.FormattingEnabled = true
        Me.cbokhachhangVAT.Items.AddRange(New Object() {"1-Hàng Nhập", "2-Hàng Xuất", "3-Hàng nội địa nhập", "4-Hàng nội địa xuất"})
        Me.cbokhachhangVAT.Location = New System.Drawing.Point(412, 45)
        Me.cbokhachhangVAT.Name = "cbokhachhangVAT"
        Me.cbokhachhangVAT.Size = New System.Drawing.Size(179, 21)
        Me.cbokhachhangVAT.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(311, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "Khách hàng (VAT):"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Bisque
        Me.Button3.Location = New System.Drawing.Point(426, 260)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(166, 23)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Find"
        Me.Button3.UseVisualStyleBackColor = false
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(216, 233)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(14, 23)
        Me.Button6.TabIndex = 23
        Me.Button6.Text = "<"
        Me.Button6.UseVisualStyleBackColor = true
        '
        'txtETD
        '
        Me.txtETD.BackColor = System.Drawing.Color.LightCyan
        Me.txtETD.Location = New System.Drawing.Point(124, 234)
        Me.txtETD.Name = "txtETD"
        Me.txtETD.ReadOnly = true
        Me.txtETD.Size = New System.Drawing.Size(79, 20)
        Me.txtETD.TabIndex = 21
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(15, 239)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 329
        Me.Label16.Text = "ETD (Eff. Date) :"
        '
        'dtpETD
        '
        Me.dtpETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETD.Location = New System.Drawing.Point(233, 234)
        Me.dtpETD.Name = "dtpETD"
        Me.dtpETD.Size = New System.Drawing.Size(97, 20)
        Me.dtpETD.TabIndex = 22
        '
        'txtnoidi
        '
        Me.txtnoidi.BackColor = System.Drawing.Color.LightCyan
        Me.txtnoidi.FormattingEnabled = true
        Me.txtnoidi.Location = New System.Drawing.Point(124, 100)
        Me.txtnoidi.Name = "txtnoidi"
        Me.txtnoidi.Size = New System.Drawing.Size(179, 21)
        Me.txtnoidi.TabIndex = 9
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.courierid, Me.checkprint, Me.khachangid, Me.khachhangvatid, Me.ngayps, Me.khachhang, Me.khachhangvat, Me.HAWB, Me.MAWB, Me.nhacungcap, Me.loaihang, Me.mahang, Me.noidi, Me.noiden, Me.sokien, Me.trongluongcan, Me.trongluongdo, Me.cbm, Me.mathang, Me.ngaynhan, Me.gionhan, Me.etd, Me.nguoinhan, Me.ghichu, Me.othersDebit, Me.zoneDebit, Me.ManualDebit, Me.CuocDebit, Me.phuPhiPhantramDebit, Me.phuPhiDebit, Me.AdminPhanTramDebit, Me.AdminDebit, Me.vatPhanTramDebit, Me.vATDebit, Me.Amountdebit, Me.othersCredit, Me.zoneCredit, Me.ManualCredit, Me.cuocCredit, Me.phuphiPhantramCredit, Me.phuPhiCredit, Me.vatphanTramCredit, Me.vatCredit, Me.AmountCredit, Me.cUR, Me.tilecom, Me.Com, Me.profit, Me.salename, Me.pay, Me.Details, Me.date_, Me.paycredit, Me.detailsCredit, Me.datecredit, Me.close_, Me.CONTINUED, Me.Editable, Me.Approve, Me.dateupdate, Me.userupdate})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(691, 73)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(535, 462)
        Me.DataGridView1.TabIndex = 330
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ExportToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(116, 114)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebitToolStripMenuItem, Me.CreditToolStripMenuItem, Me.FormBillToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'DebitToolStripMenuItem
        '
        Me.DebitToolStripMenuItem.Name = "DebitToolStripMenuItem"
        Me.DebitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P),System.Windows.Forms.Keys)
        Me.DebitToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DebitToolStripMenuItem.Text = "Debit/Bảng kê"
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CreditToolStripMenuItem.Text = "Credit"
        '
        'FormBillToolStripMenuItem
        '
        Me.FormBillToolStripMenuItem.Name = "FormBillToolStripMenuItem"
        Me.FormBillToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.FormBillToolStripMenuItem.Text = "Form Bill"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(610, 231)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 30
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = true
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(610, 175)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 28
        Me.Button8.Text = "Search"
        Me.Button8.UseVisualStyleBackColor = true
        '
        'chkclose
        '
        Me.chkclose.AutoSize = true
        Me.chkclose.Location = New System.Drawing.Point(610, 152)
        Me.chkclose.Name = "chkclose"
        Me.chkclose.Size = New System.Drawing.Size(51, 17)
        Me.chkclose.TabIndex = 356
        Me.chkclose.Text = "close"
        Me.chkclose.UseVisualStyleBackColor = true
        '
        'cbomahang
        '
        Me.cbomahang.FormattingEnabled = true
        Me.cbomahang.Items.AddRange(New Object() {"DGLO", "XGLO"})
        Me.cbomahang.Location = New System.Drawing.Point(413, 101)
        Me.cbomahang.Name = "cbomahang"
        Me.cbomahang.Size = New System.Drawing.Size(66, 21)
        Me.cbomahang.TabIndex = 7
        Me.cbomahang.Text = "DGLO"
        '
        'chkBangke
        '
        Me.chkBangke.AutoSize = true
        Me.chkBangke.Location = New System.Drawing.Point(1001, 17)
        Me.chkBangke.Name = "chkBangke"
        Me.chkBangke.Size = New System.Drawing.Size(90, 17)
        Me.chkBangke.TabIndex = 336
        Me.chkBangke.Text = "Bảng kê PCN"
        Me.chkBangke.UseVisualStyleBackColor = true
        '
        'chkDebitnote
        '
        Me.chkDebitnote.AutoSize = true
        Me.chkDebitnote.Checked = true
        Me.chkDebitnote.Location = New System.Drawing.Point(1001, 1)
        Me.chkDebitnote.Name = "chkDebitnote"
        Me.chkDebitnote.Size = New System.Drawing.Size(76, 17)
        Me.chkDebitnote.TabIndex = 335
        Me.chkDebitnote.TabStop = true
        Me.chkDebitnote.Text = "Debit Note"
        Me.chkDebitnote.UseVisualStyleBackColor = true
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(1040, 38)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(66, 23)
        Me.Button12.TabIndex = 334
        Me.Button12.Text = "print Debit"
        Me.Button12.UseVisualStyleBackColor = true
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(1001, 38)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(33, 23)
        Me.Button11.TabIndex = 333
        Me.Button11.Text = "Ok"
        Me.Button11.UseVisualStyleBackColor = true
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(881, 47)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(14, 23)
        Me.Button10.TabIndex = 330
        Me.Button10.Text = "<"
        Me.Button10.UseVisualStyleBackColor = true
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(775, 48)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = true
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 329
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(690, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 332
        Me.Label19.Text = "Ngày Ps To :"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(898, 48)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker4.TabIndex = 331
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(881, 24)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(14, 23)
        Me.Button9.TabIndex = 326
        Me.Button9.Text = "<"
        Me.Button9.UseVisualStyleBackColor = true
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(775, 25)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = true
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 325
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.Location = New System.Drawing.Point(690, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 328
        Me.Label18.Text = "Ngày Ps From :"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(898, 25)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker3.TabIndex = 327
        '
        'cbokhachhangDebit
        '
        Me.cbokhachhangDebit.DropDownWidth = 300
        Me.cbokhachhangDebit.FormattingEnabled = true
        Me.cbokhachhangDebit.Items.AddRange(New Object() {"1-Hàng Nhập", "2-Hàng Xuất", "3-Hàng nội địa nhập", "4-Hàng nội địa xuất"})
        Me.cbokhachhangDebit.Location = New System.Drawing.Point(774, 2)
        Me.cbokhachhangDebit.Name = "cbokhachhangDebit"
        Me.cbokhachhangDebit.Size = New System.Drawing.Size(221, 21)
        Me.cbokhachhangDebit.TabIndex = 324
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label17.Location = New System.Drawing.Point(691, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 13)
        Me.Label17.TabIndex = 323
        Me.Label17.Text = "Khách hàng :"
        '
        'txtnhacungcap
        '
        Me.txtnhacungcap.BackColor = System.Drawing.Color.LightCyan
        Me.txtnhacungcap.DropDownWidth = 400
        Me.txtnhacungcap.FormattingEnabled = true
        Me.txtnhacungcap.Items.AddRange(New Object() {"1-Hàng Nhập", "2-Hàng Xuất", "3-Hàng nội địa nhập", "4-Hàng nội địa xuất"})
        Me.txtnhacungcap.Location = New System.Drawing.Point(124, 73)
        Me.txtnhacungcap.Name = "txtnhacungcap"
        Me.txtnhacungcap.Size = New System.Drawing.Size(179, 21)
        Me.txtnhacungcap.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Wheat
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Button14)
        Me.GroupBox3.Controls.Add(Me.Button15)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker5)
        Me.GroupBox3.Controls.Add(Me.Button16)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker6)
        Me.GroupBox3.Controls.Add(Me.cbokhachhangcredit)
        Me.GroupBox3.Location = New System.Drawing.Point(734, 235)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(372, 157)
        Me.GroupBox3.TabIndex = 360
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Credit Note"
        Me.GroupBox3.Visible = false
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label23.Location = New System.Drawing.Point(33, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 13)
        Me.Label23.TabIndex = 335
        Me.Label23.Text = "Khách hàng :"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(265, 113)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 334
        Me.Button13.Text = "Exit"
        Me.Button13.UseVisualStyleBackColor = true
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(184, 113)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 333
        Me.Button14.Text = "Ok"
        Me.Button14.UseVisualStyleBackColor = true
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(223, 84)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(14, 23)
        Me.Button15.TabIndex = 330
        Me.Button15.Text = "<"
        Me.Button15.UseVisualStyleBackColor = true
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(117, 85)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = true
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 329
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label20.Location = New System.Drawing.Point(32, 90)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 332
        Me.Label20.Text = "Ngày Ps To :"
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker5.Location = New System.Drawing.Point(240, 85)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker5.TabIndex = 331
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(223, 56)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(14, 23)
        Me.Button16.TabIndex = 326
        Me.Button16.Text = "<"
        Me.Button16.UseVisualStyleBackColor = true
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(117, 57)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = true
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 325
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label21.Location = New System.Drawing.Point(32, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 13)
        Me.Label21.TabIndex = 328
        Me.Label21.Text = "Ngày Ps From :"
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6.Location = New System.Drawing.Point(240, 57)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker6.TabIndex = 327
        '
        'cbokhachhangcredit
        '
        Me.cbokhachhangcredit.DropDownWidth = 300
        Me.cbokhachhangcredit.FormattingEnabled = true
        Me.cbokhachhangcredit.Items.AddRange(New Object() {"1-Hàng Nhập", "2-Hàng Xuất", "3-Hàng nội địa nhập", "4-Hàng nội địa xuất"})
        Me.cbokhachhangcredit.Location = New System.Drawing.Point(116, 23)
        Me.cbokhachhangcredit.Name = "cbokhachhangcredit"
        Me.cbokhachhangcredit.Size = New System.Drawing.Size(221, 21)
        Me.cbokhachhangcredit.TabIndex = 324
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(353, 187)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 13)
        Me.Label25.TabIndex = 362
        Me.Label25.Text = "Sale :"
        '
        'cboSale
        '
        Me.cboSale.DropDownWidth = 300
        Me.cboSale.FormattingEnabled = true
        Me.cboSale.Location = New System.Drawing.Point(412, 183)
        Me.cboSale.Name = "cboSale"
        Me.cboSale.Size = New System.Drawing.Size(180, 21)
        Me.cboSale.TabIndex = 361
        '
        'courierid
        '
        Me.courierid.DataPropertyName = "courierid"
        Me.courierid.HeaderText = "courierid"
        Me.courierid.Name = "courierid"
        Me.courierid.Visible = false
        '
        'checkprint
        '
        Me.checkprint.DataPropertyName = "checkprint"
        Me.checkprint.HeaderText = "print Check "
        Me.checkprint.Name = "checkprint"
        Me.checkprint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.checkprint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'khachangid
        '
        Me.khachangid.DataPropertyName = "khachhangid"
        Me.khachangid.HeaderText = "khachhangid"
        Me.khachangid.Name = "khachangid"
        Me.khachangid.Visible = false
        '
        'khachhangvatid
        '
        Me.khachhangvatid.DataPropertyName = "khachhangvatid"
        Me.khachhangvatid.HeaderText = "khachhangvatid"
        Me.khachhangvatid.Name = "khachhangvatid"
        Me.khachhangvatid.Visible = false
        '
        'ngayps
        '
        Me.ngayps.DataPropertyName = "ngayps"
        Me.ngayps.HeaderText = "Ngày phát sinh"
        Me.ngayps.Name = "ngayps"
        '
        'khachhang
        '
        Me.khachhang.DataPropertyName = "khachhang"
        Me.khachhang.HeaderText = "Khách hàng"
        Me.khachhang.Name = "khachhang"
        '
        'khachhangvat
        '
        Me.khachhangvat.DataPropertyName = "khachhangvat"
        Me.khachhangvat.HeaderText = "Khách hàng VAT"
        Me.khachhangvat.Name = "khachhangvat"
        '
        'HAWB
        '
        Me.HAWB.DataPropertyName = "HAWB"
        Me.HAWB.HeaderText = "HAWB"
        Me.HAWB.Name = "HAWB"
        '
        'MAWB
        '
        Me.MAWB.DataPropertyName = "MAWB"
        Me.MAWB.HeaderText = "MAWB"
        Me.MAWB.Name = "MAWB"
        '
        'nhacungcap
        '
        Me.nhacungcap.DataPropertyName = "nhacungcap"
        Me.nhacungcap.HeaderText = "Nhà cung cấp"
        Me.nhacungcap.Name = "nhacungcap"
        '
        'loaihang
        '
        Me.loaihang.DataPropertyName = "loaihang"
        Me.loaihang.HeaderText = "Loại hàng"
        Me.loaihang.Name = "loaihang"
        '
        'mahang
        '
        Me.mahang.DataPropertyName = "mahang"
        Me.mahang.HeaderText = "Mã hàng"
        Me.mahang.Name = "mahang"
        '
        'noidi
        '
        Me.noidi.DataPropertyName = "noidi"
        Me.noidi.HeaderText = "Nơi đi"
        Me.noidi.Name = "noidi"
        '
        'noiden
        '
        Me.noiden.DataPropertyName = "noiden"
        Me.noiden.HeaderText = "Nơi đến"
        Me.noiden.Name = "noiden"
        '
        'sokien
        '
        Me.sokien.DataPropertyName = "sokien"
        Me.sokien.HeaderText = "Số kiện"
        Me.sokien.Name = "sokien"
        '
        'trongluongcan
        '
        Me.trongluongcan.DataPropertyName = "trongluongcan"
        Me.trongluongcan.HeaderText = "Trọng lượng cân"
        Me.trongluongcan.Name = "trongluongcan"
        '
        'trongluongdo
        '
        Me.trongluongdo.DataPropertyName = "trongluongdo"
        Me.trongluongdo.HeaderText = "Trọng lượng đo"
        Me.trongluongdo.Name = "trongluongdo"
        '
        'cbm
        '
        Me.cbm.DataPropertyName = "cbm"
        Me.cbm.HeaderText = "CBM"
        Me.cbm.Name = "cbm"
        '
        'mathang
        '
        Me.mathang.DataPropertyName = "mathang"
        Me.mathang.HeaderText = "Mặt hàng"
        Me.mathang.Name = "mathang"
        '
        'ngaynhan
        '
        Me.ngaynhan.DataPropertyName = "ngaynhan"
        Me.ngaynhan.HeaderText = "Ngày nhận"
        Me.ngaynhan.Name = "ngaynhan"
        '
        'gionhan
        '
        Me.gionhan.DataPropertyName = "gionhan"
        Me.gionhan.HeaderText = "Giờ nhận"
        Me.gionhan.Name = "gionhan"
        '
        'etd
        '
        Me.etd.DataPropertyName = "etd"
        Me.etd.HeaderText = "ETD"
        Me.etd.Name = "etd"
        '
        'nguoinhan
        '
        Me.nguoinhan.DataPropertyName = "nguoinhan"
        Me.nguoinhan.HeaderText = "Người nhận"
        Me.nguoinhan.Name = "nguoinhan"
        '
        'ghichu
        '
        Me.ghichu.DataPropertyName = "ghichu"
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        '
        'othersDebit
        '
        Me.othersDebit.DataPropertyName = "othersDebit"
        Me.othersDebit.HeaderText = "othersDebit"
        Me.othersDebit.Name = "othersDebit"
        '
        'zoneDebit
        '
        Me.zoneDebit.DataPropertyName = "zoneDebit"
        Me.zoneDebit.HeaderText = "zoneDebit"
        Me.zoneDebit.Name = "zoneDebit"
        '
        'ManualDebit
        '
        Me.ManualDebit.DataPropertyName = "ManualDebit"
        Me.ManualDebit.HeaderText = "ManualDebit"
        Me.ManualDebit.Name = "ManualDebit"
        '
        'CuocDebit
        '
        Me.CuocDebit.DataPropertyName = "CuocDebit"
        Me.CuocDebit.HeaderText = "Cước Debit"
        Me.CuocDebit.Name = "CuocDebit"
        '
        'phuPhiPhantramDebit
        '
        Me.phuPhiPhantramDebit.DataPropertyName = "phuPhiPhantramDebit"
        Me.phuPhiPhantramDebit.HeaderText = "phụ phí % Debit"
        Me.phuPhiPhantramDebit.Name = "phuPhiPhantramDebit"
        '
        'phuPhiDebit
        '
        Me.phuPhiDebit.DataPropertyName = "phuPhiDebit"
        Me.phuPhiDebit.HeaderText = "phụ phí Debit"
        Me.phuPhiDebit.Name = "phuPhiDebit"
        '
        'AdminPhanTramDebit
        '
        Me.AdminPhanTramDebit.DataPropertyName = "AdminPhanTramDebit"
        Me.AdminPhanTramDebit.HeaderText = "Admin % Debit"
        Me.AdminPhanTramDebit.Name = "AdminPhanTramDebit"
        '
        'AdminDebit
        '
        Me.AdminDebit.DataPropertyName = "AdminDebit"
        Me.AdminDebit.HeaderText = "Admin Debit"
        Me.AdminDebit.Name = "AdminDebit"
        '
        'vatPhanTramDebit
        '
        Me.vatPhanTramDebit.DataPropertyName = "vatPhanTramDebit"
        Me.vatPhanTramDebit.HeaderText = "vat % Debit"
        Me.vatPhanTramDebit.Name = "vatPhanTramDebit"
        '
        'vATDebit
        '
        Me.vATDebit.DataPropertyName = "vATDebit"
        Me.vATDebit.HeaderText = "Vat Debit"
        Me.vATDebit.Name = "vATDebit"
        '
        'Amountdebit
        '
        Me.Amountdebit.DataPropertyName = "Amountdebit"
        Me.Amountdebit.HeaderText = "Amount Debit"
        Me.Amountdebit.Name = "Amountdebit"
        '
        'othersCredit
        '
        Me.othersCredit.DataPropertyName = "othersCredit"
        Me.othersCredit.HeaderText = "othersCredit"
        Me.othersCredit.Name = "othersCredit"
        '
        'zoneCredit
        '
        Me.zoneCredit.DataPropertyName = "zoneCredit"
        Me.zoneCredit.HeaderText = "zoneCredit"
        Me.zoneCredit.Name = "zoneCredit"
        '
        'ManualCredit
        '
        Me.ManualCredit.DataPropertyName = "ManualCredit"
        Me.ManualCredit.HeaderText = "ManualCredit"
        Me.ManualCredit.Name = "ManualCredit"
        '
        'cuocCredit
        '
        Me.cuocCredit.DataPropertyName = "cuocCredit"
        Me.cuocCredit.HeaderText = "Cước Credit"
        Me.cuocCredit.Name = "cuocCredit"
        '
        'phuphiPhantramCredit
        '
        Me.phuphiPhantramCredit.DataPropertyName = "phuphiPhantramCredit"
        Me.phuphiPhantramCredit.HeaderText = "phụ phí % Credit"
        Me.phuphiPhantramCredit.Name = "phuphiPhantramCredit"
        '
        'phuPhiCredit
        '
        Me.phuPhiCredit.DataPropertyName = "phuPhiCredit"
        Me.phuPhiCredit.HeaderText = "phụ phí Credit"
        Me.phuPhiCredit.Name = "phuPhiCredit"
        '
        'vatphanTramCredit
        '
        Me.vatphanTramCredit.DataPropertyName = "vatphanTramCredit"
        Me.vatphanTramCredit.HeaderText = "VAT % Credit"
        Me.vatphanTramCredit.Name = "vatphanTramCredit"
        '
        'vatCredit
        '
        Me.vatCredit.DataPropertyName = "vatCredit"
        Me.vatCredit.HeaderText = "VAT Credit"
        Me.vatCredit.Name = "vatCredit"
        '
        'AmountCredit
        '
        Me.AmountCredit.DataPropertyName = "AmountCredit"
        Me.AmountCredit.HeaderText = "Amount Credit"
        Me.AmountCredit.Name = "AmountCredit"
        '
        'cUR
        '
        Me.cUR.DataPropertyName = "cur"
        Me.cUR.HeaderText = "Cur"
        Me.cUR.Name = "cUR"
        '
        'tilecom
        '
        Me.tilecom.DataPropertyName = "tlcom"
        Me.tilecom.HeaderText = "Tỉ lệ Com."
        Me.tilecom.Name = "tilecom"
        '
        'Com
        '
        Me.Com.DataPropertyName = "com"
        Me.Com.HeaderText = "Commission"
        Me.Com.Name = "Com"
        '
        'profit
        '
        Me.profit.DataPropertyName = "profit"
        Me.profit.HeaderText = "Profit"
        Me.profit.Name = "profit"
        '
        'salename
        '
        Me.salename.DataPropertyName = "salename"
        Me.salename.HeaderText = "Sale name"
        Me.salename.Name = "salename"
        '
        'pay
        '
        Me.pay.DataPropertyName = "pay"
        Me.pay.HeaderText = "Pay"
        Me.pay.Name = "pay"
        Me.pay.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pay.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Details
        '
        Me.Details.DataPropertyName = "details"
        Me.Details.HeaderText = "Details"
        Me.Details.Name = "Details"
        '
        'date_
        '
        Me.date_.DataPropertyName = "date"
        Me.date_.HeaderText = "Date"
        Me.date_.Name = "date_"
        '
        'paycredit
        '
        Me.paycredit.DataPropertyName = "paycredit"
        Me.paycredit.HeaderText = "Pay Credit"
        Me.paycredit.Name = "paycredit"
        Me.paycredit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.paycredit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'detailsCredit
        '
        Me.detailsCredit.DataPropertyName = "detailsCredit"
        Me.detailsCredit.HeaderText = "Details Credit"
        Me.detailsCredit.Name = "detailsCredit"
        '
        'datecredit
        '
        Me.datecredit.DataPropertyName = "datecredit"
        Me.datecredit.HeaderText = "Date Credit"
        Me.datecredit.Name = "datecredit"
        '
        'close_
        '
        Me.close_.DataPropertyName = "close"
        Me.close_.HeaderText = "Close"
        Me.close_.Name = "close_"
        '
        'CONTINUED
        '
        Me.CONTINUED.DataPropertyName = "CONTINUED"
        Me.CONTINUED.HeaderText = "Continued"
        Me.CONTINUED.Name = "CONTINUED"
        Me.CONTINUED.Visible = false
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.Visible = false
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dateupdate
        '
        Me.dateupdate.DataPropertyName = "dateupdate"
        Me.dateupdate.HeaderText = "Date Update"
        Me.dateupdate.Name = "dateupdate"
        '
        'userupdate
        '
        Me.userupdate.DataPropertyName = "userupdate"
        Me.userupdate.HeaderText = "User Update"
        Me.userupdate.Name = "userupdate"
        '
        'frmCourierDocumnet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1238, 550)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cboSale)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.chkBangke)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.chkDebitnote)
        Me.Controls.Add(Me.cbomahang)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.chkclose)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.txtETD)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.dtpETD)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.cbokhachhangVAT)
        Me.Controls.Add(Me.cbokhachhangDebit)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbokhachhang)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtnoiden)
        Me.Controls.Add(Me.txtnoidi)
        Me.Controls.Add(Me.txtghichu)
        Me.Controls.Add(Me.txtnguoinhan)
        Me.Controls.Add(Me.Label146)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.txtgionhan)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.txtngaynhan)
        Me.Controls.Add(Me.Label143)
        Me.Controls.Add(Me.txtmathang)
        Me.Controls.Add(Me.Label142)
        Me.Controls.Add(Me.txtCBM)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.txttrongluongdo)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.txttrongluongcan)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.txtsokien)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.cboloaihang)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.TXTmaWB)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.txtmatacvuHAWB)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.txtngayPs)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.txtnhacungcap)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Name = "frmCourierDocumnet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Courier Documnet      F2: Search  F3: Add  F4: Edit  F5: Cancel  Enter: Ok"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class

Partial Class frmreportOutbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpFromETD = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpToETD = New System.Windows.Forms.DateTimePicker
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkSale = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtMBLCarrier = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtHBL = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdOKBill = New System.Windows.Forms.Button
        Me.txtBillNo = New System.Windows.Forms.TextBox
        Me.txtsale = New System.Windows.Forms.ComboBox
        Me.dgddata = New System.Windows.Forms.DataGridView
        Me.STT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SALE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CLIENT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ROUTING = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VOLUME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CARRIERCOLOADER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TONGTHU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYTHU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PTHUCTHU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NHANGTHU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TONGCHI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYTTOAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PTHUCTTOAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NHANGTTOAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DTHUOFBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VATOFBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HDOFBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYHDOFBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIOFMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HDOFMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYHDOFMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DTHULOCALBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VATBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HDLOCALBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYHDLOCALBAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHILOCALMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VATMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HDLOCALMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYHDLOCALMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HHONGKHACH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TIENCHARGE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DUTHIEUCHARGETHUEKHACH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYCHUYEN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGUONCHUYEN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HHONGLINE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TIENCHARGE_ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DUTHIEUCHARGETHUELINE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGAYCHUYEN2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NGUONCHUYEN2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PHIPRICING = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PHIHANDLEHANG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TONGTHUCHI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DOANHTHUTHUAN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PHINHANG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PHIKHACHQKOHD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DSOTINHBONUSSALE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VATBANMUA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REMARK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgddata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dtpFromETD)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.dtpToETD)
        Me.GroupBox3.Controls.Add(Me.cmdOk)
        Me.GroupBox3.Controls.Add(Me.cmdCancel)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(375, 110)
        Me.GroupBox3.Text = "By sailing date"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 13)
        Me.Label2.Text = "Sailing date (ETD)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.Text = "From :"
        '
        'dtpFromETD
        '
        Me.dtpFromETD.Location = New System.Drawing.Point(75, 42)
        Me.dtpFromETD.Name = "dtpFromETD"
        Me.dtpFromETD.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFromETD.Size = New System.Drawing.Size(110, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(195, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.Text = "To :"
        '
        'dtpToETD
        '
        Me.dtpToETD.Location = New System.Drawing.Point(250, 42)
        Me.dtpToETD.Name = "dtpToETD"
        Me.dtpToETD.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpToETD.Size = New System.Drawing.Size(110, 20)
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(75, 75)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(160, 75)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.Text = "Cancel"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkSale)
        Me.GroupBox2.Controls.Add(Me.txtsale)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 125)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 50)
        Me.GroupBox2.Text = "Sale"
        '
        'chkSale
        '
        Me.chkSale.Location = New System.Drawing.Point(10, 20)
        Me.chkSale.Name = "chkSale"
        Me.chkSale.Size = New System.Drawing.Size(60, 17)
        Me.chkSale.Text = "Sale"
        '
        'txtsale
        '
        Me.txtsale.Location = New System.Drawing.Point(75, 18)
        Me.txtsale.Name = "txtsale"
        Me.txtsale.Size = New System.Drawing.Size(160, 21)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtBillNo)
        Me.GroupBox1.Controls.Add(Me.cmdOKBill)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtHBL)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtMBLCarrier)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtLot)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(395, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 165)
        Me.GroupBox1.Text = "By bill"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.Text = "MBL/MAWB :"
        '
        'txtBillNo
        '
        Me.txtBillNo.Location = New System.Drawing.Point(115, 20)
        Me.txtBillNo.Name = "txtBillNo"
        Me.txtBillNo.Size = New System.Drawing.Size(160, 20)
        '
        'cmdOKBill
        '
        Me.cmdOKBill.Location = New System.Drawing.Point(285, 19)
        Me.cmdOKBill.Name = "cmdOKBill"
        Me.cmdOKBill.Size = New System.Drawing.Size(75, 23)
        Me.cmdOKBill.Text = "OK"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.Text = "HBL/HAWB :"
        '
        'txtHBL
        '
        Me.txtHBL.Location = New System.Drawing.Point(115, 50)
        Me.txtHBL.Name = "txtHBL"
        Me.txtHBL.Size = New System.Drawing.Size(160, 20)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(285, 49)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "OK"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.Text = "MBL Carrier :"
        '
        'txtMBLCarrier
        '
        Me.txtMBLCarrier.Location = New System.Drawing.Point(115, 80)
        Me.txtMBLCarrier.Name = "txtMBLCarrier"
        Me.txtMBLCarrier.Size = New System.Drawing.Size(160, 20)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(285, 79)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.Text = "OK"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.Text = "Lot (Ref) :"
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(115, 110)
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(160, 20)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(285, 109)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.Text = "OK"
        '
        'dgddata
        '
        Me.dgddata.Columns.Add(Me.STT)
        Me.dgddata.Columns.Add(Me.SALE)
        Me.dgddata.Columns.Add(Me.HBL)
        Me.dgddata.Columns.Add(Me.MBL)
        Me.dgddata.Columns.Add(Me.CLIENT)
        Me.dgddata.Columns.Add(Me.ROUTING)
        Me.dgddata.Columns.Add(Me.VOLUME)
        Me.dgddata.Columns.Add(Me.CARRIERCOLOADER)
        Me.dgddata.Columns.Add(Me.TONGTHU)
        Me.dgddata.Columns.Add(Me.NGAYTHU)
        Me.dgddata.Columns.Add(Me.PTHUCTHU)
        Me.dgddata.Columns.Add(Me.NHANGTHU)
        Me.dgddata.Columns.Add(Me.TONGCHI)
        Me.dgddata.Columns.Add(Me.NGAYTTOAN)
        Me.dgddata.Columns.Add(Me.PTHUCTTOAN)
        Me.dgddata.Columns.Add(Me.NHANGTTOAN)
        Me.dgddata.Columns.Add(Me.DTHUOFBAN)
        Me.dgddata.Columns.Add(Me.VATOFBAN)
        Me.dgddata.Columns.Add(Me.HDOFBAN)
        Me.dgddata.Columns.Add(Me.NGAYHDOFBAN)
        Me.dgddata.Columns.Add(Me.CHIOFMUA)
        Me.dgddata.Columns.Add(Me.HDOFMUA)
        Me.dgddata.Columns.Add(Me.NGAYHDOFMUA)
        Me.dgddata.Columns.Add(Me.DTHULOCALBAN)
        Me.dgddata.Columns.Add(Me.VATBAN)
        Me.dgddata.Columns.Add(Me.HDLOCALBAN)
        Me.dgddata.Columns.Add(Me.NGAYHDLOCALBAN)
        Me.dgddata.Columns.Add(Me.CHILOCALMUA)
        Me.dgddata.Columns.Add(Me.VATMUA)
        Me.dgddata.Columns.Add(Me.HDLOCALMUA)
        Me.dgddata.Columns.Add(Me.NGAYHDLOCALMUA)
        Me.dgddata.Columns.Add(Me.HHONGKHACH)
        Me.dgddata.Columns.Add(Me.TIENCHARGE)
        Me.dgddata.Columns.Add(Me.DUTHIEUCHARGETHUEKHACH)
        Me.dgddata.Columns.Add(Me.NGAYCHUYEN)
        Me.dgddata.Columns.Add(Me.NGUONCHUYEN)
        Me.dgddata.Columns.Add(Me.HHONGLINE)
        Me.dgddata.Columns.Add(Me.TIENCHARGE_)
        Me.dgddata.Columns.Add(Me.DUTHIEUCHARGETHUELINE)
        Me.dgddata.Columns.Add(Me.NGAYCHUYEN2)
        Me.dgddata.Columns.Add(Me.NGUONCHUYEN2)
        Me.dgddata.Columns.Add(Me.PHIPRICING)
        Me.dgddata.Columns.Add(Me.PHIHANDLEHANG)
        Me.dgddata.Columns.Add(Me.TONGTHUCHI)
        Me.dgddata.Columns.Add(Me.DOANHTHUTHUAN)
        Me.dgddata.Columns.Add(Me.PHINHANG)
        Me.dgddata.Columns.Add(Me.PHIKHACHQKOHD)
        Me.dgddata.Columns.Add(Me.DSOTINHBONUSSALE)
        Me.dgddata.Columns.Add(Me.VATBANMUA)
        Me.dgddata.Columns.Add(Me.REMARK)
        Me.dgddata.Location = New System.Drawing.Point(10, 185)
        Me.dgddata.Name = "dgddata"
        Me.dgddata.Size = New System.Drawing.Size(760, 250)
        '
        'STT
        '
        Me.STT.HeaderText = "STT"
        Me.STT.Name = "STT"
        '
        'SALE
        '
        Me.SALE.HeaderText = "SALE"
        Me.SALE.Name = "SALE"
        '
        'HBL
        '
        Me.HBL.HeaderText = "HBL"
        Me.HBL.Name = "HBL"
        '
        'MBL
        '
        Me.MBL.HeaderText = "MBL"
        Me.MBL.Name = "MBL"
        '
        'CLIENT
        '
        Me.CLIENT.HeaderText = "CLIENT"
        Me.CLIENT.Name = "CLIENT"
        '
        'ROUTING
        '
        Me.ROUTING.HeaderText = "ROUTING"
        Me.ROUTING.Name = "ROUTING"
        '
        'VOLUME
        '
        Me.VOLUME.HeaderText = "VOLUME"
        Me.VOLUME.Name = "VOLUME"
        '
        'CARRIERCOLOADER
        '
        Me.CARRIERCOLOADER.HeaderText = "CARRIERCOLOADER"
        Me.CARRIERCOLOADER.Name = "CARRIERCOLOADER"
        '
        'TONGTHU
        '
        Me.TONGTHU.HeaderText = "TONGTHU"
        Me.TONGTHU.Name = "TONGTHU"
        '
        'NGAYTHU
        '
        Me.NGAYTHU.HeaderText = "NGAYTHU"
        Me.NGAYTHU.Name = "NGAYTHU"
        '
        'PTHUCTHU
        '
        Me.PTHUCTHU.HeaderText = "PTHUCTHU"
        Me.PTHUCTHU.Name = "PTHUCTHU"
        '
        'NHANGTHU
        '
        Me.NHANGTHU.HeaderText = "NHANGTHU"
        Me.NHANGTHU.Name = "NHANGTHU"
        '
        'TONGCHI
        '
        Me.TONGCHI.HeaderText = "TONGCHI"
        Me.TONGCHI.Name = "TONGCHI"
        '
        'NGAYTTOAN
        '
        Me.NGAYTTOAN.HeaderText = "NGAYTTOAN"
        Me.NGAYTTOAN.Name = "NGAYTTOAN"
        '
        'PTHUCTTOAN
        '
        Me.PTHUCTTOAN.HeaderText = "PTHUCTTOAN"
        Me.PTHUCTTOAN.Name = "PTHUCTTOAN"
        '
        'NHANGTTOAN
        '
        Me.NHANGTTOAN.HeaderText = "NHANGTTOAN"
        Me.NHANGTTOAN.Name = "NHANGTTOAN"
        '
        'DTHUOFBAN
        '
        Me.DTHUOFBAN.HeaderText = "DTHUOFBAN"
        Me.DTHUOFBAN.Name = "DTHUOFBAN"
        '
        'VATOFBAN
        '
        Me.VATOFBAN.HeaderText = "VATOFBAN"
        Me.VATOFBAN.Name = "VATOFBAN"
        '
        'HDOFBAN
        '
        Me.HDOFBAN.HeaderText = "HDOFBAN"
        Me.HDOFBAN.Name = "HDOFBAN"
        '
        'NGAYHDOFBAN
        '
        Me.NGAYHDOFBAN.HeaderText = "NGAYHDOFBAN"
        Me.NGAYHDOFBAN.Name = "NGAYHDOFBAN"
        '
        'CHIOFMUA
        '
        Me.CHIOFMUA.HeaderText = "CHIOFMUA"
        Me.CHIOFMUA.Name = "CHIOFMUA"
        '
        'HDOFMUA
        '
        Me.HDOFMUA.HeaderText = "HDOFMUA"
        Me.HDOFMUA.Name = "HDOFMUA"
        '
        'NGAYHDOFMUA
        '
        Me.NGAYHDOFMUA.HeaderText = "NGAYHDOFMUA"
        Me.NGAYHDOFMUA.Name = "NGAYHDOFMUA"
        '
        'DTHULOCALBAN
        '
        Me.DTHULOCALBAN.HeaderText = "DTHULOCALBAN"
        Me.DTHULOCALBAN.Name = "DTHULOCALBAN"
        '
        'VATBAN
        '
        Me.VATBAN.HeaderText = "VATBAN"
        Me.VATBAN.Name = "VATBAN"
        '
        'HDLOCALBAN
        '
        Me.HDLOCALBAN.HeaderText = "HDLOCALBAN"
        Me.HDLOCALBAN.Name = "HDLOCALBAN"
        '
        'NGAYHDLOCALBAN
        '
        Me.NGAYHDLOCALBAN.HeaderText = "NGAYHDLOCALBAN"
        Me.NGAYHDLOCALBAN.Name = "NGAYHDLOCALBAN"
        '
        'CHILOCALMUA
        '
        Me.CHILOCALMUA.HeaderText = "CHILOCALMUA"
        Me.CHILOCALMUA.Name = "CHILOCALMUA"
        '
        'VATMUA
        '
        Me.VATMUA.HeaderText = "VATMUA"
        Me.VATMUA.Name = "VATMUA"
        '
        'HDLOCALMUA
        '
        Me.HDLOCALMUA.HeaderText = "HDLOCALMUA"
        Me.HDLOCALMUA.Name = "HDLOCALMUA"
        '
        'NGAYHDLOCALMUA
        '
        Me.NGAYHDLOCALMUA.HeaderText = "NGAYHDLOCALMUA"
        Me.NGAYHDLOCALMUA.Name = "NGAYHDLOCALMUA"
        '
        'HHONGKHACH
        '
        Me.HHONGKHACH.HeaderText = "HHONGKHACH"
        Me.HHONGKHACH.Name = "HHONGKHACH"
        '
        'TIENCHARGE
        '
        Me.TIENCHARGE.HeaderText = "TIENCHARGE"
        Me.TIENCHARGE.Name = "TIENCHARGE"
        '
        'DUTHIEUCHARGETHUEKHACH
        '
        Me.DUTHIEUCHARGETHUEKHACH.HeaderText = "DUTHIEUCHARGETHUEKHACH"
        Me.DUTHIEUCHARGETHUEKHACH.Name = "DUTHIEUCHARGETHUEKHACH"
        '
        'NGAYCHUYEN
        '
        Me.NGAYCHUYEN.HeaderText = "NGAYCHUYEN"
        Me.NGAYCHUYEN.Name = "NGAYCHUYEN"
        '
        'NGUONCHUYEN
        '
        Me.NGUONCHUYEN.HeaderText = "NGUONCHUYEN"
        Me.NGUONCHUYEN.Name = "NGUONCHUYEN"
        '
        'HHONGLINE
        '
        Me.HHONGLINE.HeaderText = "HHONGLINE"
        Me.HHONGLINE.Name = "HHONGLINE"
        '
        'TIENCHARGE_
        '
        Me.TIENCHARGE_.HeaderText = "TIENCHARGE"
        Me.TIENCHARGE_.Name = "TIENCHARGE_"
        '
        'DUTHIEUCHARGETHUELINE
        '
        Me.DUTHIEUCHARGETHUELINE.HeaderText = "DUTHIEUCHARGETHUELINE"
        Me.DUTHIEUCHARGETHUELINE.Name = "DUTHIEUCHARGETHUELINE"
        '
        'NGAYCHUYEN2
        '
        Me.NGAYCHUYEN2.HeaderText = "NGAYCHUYEN 2"
        Me.NGAYCHUYEN2.Name = "NGAYCHUYEN2"
        '
        'NGUONCHUYEN2
        '
        Me.NGUONCHUYEN2.HeaderText = "NGUONCHUYEN 2"
        Me.NGUONCHUYEN2.Name = "NGUONCHUYEN2"
        '
        'PHIPRICING
        '
        Me.PHIPRICING.HeaderText = "PHIPRICING"
        Me.PHIPRICING.Name = "PHIPRICING"
        '
        'PHIHANDLEHANG
        '
        Me.PHIHANDLEHANG.HeaderText = "PHIHANDLEHANG"
        Me.PHIHANDLEHANG.Name = "PHIHANDLEHANG"
        '
        'TONGTHUCHI
        '
        Me.TONGTHUCHI.HeaderText = "TONGTHUCHI"
        Me.TONGTHUCHI.Name = "TONGTHUCHI"
        '
        'DOANHTHUTHUAN
        '
        Me.DOANHTHUTHUAN.HeaderText = "DOANHTHUTHUAN"
        Me.DOANHTHUTHUAN.Name = "DOANHTHUTHUAN"
        '
        'PHINHANG
        '
        Me.PHINHANG.HeaderText = "PHINHANG"
        Me.PHINHANG.Name = "PHINHANG"
        '
        'PHIKHACHQKOHD
        '
        Me.PHIKHACHQKOHD.HeaderText = "PHIKHACHQKOHD"
        Me.PHIKHACHQKOHD.Name = "PHIKHACHQKOHD"
        '
        'DSOTINHBONUSSALE
        '
        Me.DSOTINHBONUSSALE.HeaderText = "DSOTINHBONUSSALE"
        Me.DSOTINHBONUSSALE.Name = "DSOTINHBONUSSALE"
        '
        'VATBANMUA
        '
        Me.VATBANMUA.HeaderText = "VATBANMUA"
        Me.VATBANMUA.Name = "VATBANMUA"
        '
        'REMARK
        '
        Me.REMARK.HeaderText = "REMARK"
        Me.REMARK.Name = "REMARK"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(10, 445)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.Text = "Button 4"
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(90, 445)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.Text = "Button 5"
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(170, 445)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.Text = "Button 6"
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(250, 445)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.Text = "Button 7"
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(330, 445)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.Text = "Button 8"
        Me.Button8.Visible = False
        '
        'frmreportOutbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 475)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.dgddata)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "frmreportOutbound"
        Me.Text = "Report Outbound"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgddata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class

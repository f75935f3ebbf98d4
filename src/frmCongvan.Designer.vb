<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCongvan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCongvan))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.chitietcongvanid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.congvanid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.socongvan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaycongvan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hovaten = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dakiemtra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tinhtrang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichuchitiet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateupdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.cboCongvan = New System.Windows.Forms.ComboBox
        Me.txtlamviectai = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtnoilamviec = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtnghenghiep = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.dtpxinNCden = New System.Windows.Forms.DateTimePicker
        Me.Label53 = New System.Windows.Forms.Label
        Me.dtpxinNCTu = New System.Windows.Forms.DateTimePicker
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.cboLoaihochieu = New System.Windows.Forms.ComboBox
        Me.txtsohochieu = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.cboquoctichhiennay = New System.Windows.Forms.ComboBox
        Me.txtnoisinh = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbonguoi = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtdungden = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtngaysinh = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.cbogioitinh = New System.Windows.Forms.ComboBox
        Me.txthovatenkhac = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbohovaten = New System.Windows.Forms.ComboBox
        Me.txtghichucv = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtdakiemtra = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdcancelvisa = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.cmdOkVisa = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.txtquanhe = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtdiachithannhanoVN = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txthotenthannhanoVN = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.cbodangdinhcutai = New System.Windows.Forms.ComboBox
        Me.txtlydoroivietnam = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.txtsuco = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txttinhtrang = New System.Windows.Forms.ComboBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chitietcongvanid, Me.congvanid, Me.socongvan, Me.ngaycongvan, Me.hovaten, Me.company, Me.dakiemtra, Me.tinhtrang, Me.ghichuchitiet, Me.approve, Me.userupdate, Me.dateupdate})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(12, 46)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(749, 254)
        Me.DataGridView1.TabIndex = 1001
        '
        'chitietcongvanid
        '
        Me.chitietcongvanid.DataPropertyName = "chitietcongvanid"
        Me.chitietcongvanid.HeaderText = "chitietcongvanid"
        Me.chitietcongvanid.Name = "chitietcongvanid"
        Me.chitietcongvanid.Visible = False
        '
        'congvanid
        '
        Me.congvanid.DataPropertyName = "congvanid"
        Me.congvanid.HeaderText = "congvanid"
        Me.congvanid.Name = "congvanid"
        Me.congvanid.Visible = False
        '
        'socongvan
        '
        Me.socongvan.DataPropertyName = "socongvan"
        Me.socongvan.HeaderText = "Số công văn"
        Me.socongvan.Name = "socongvan"
        '
        'ngaycongvan
        '
        Me.ngaycongvan.DataPropertyName = "ngaycongvan"
        Me.ngaycongvan.HeaderText = "Ngày CV"
        Me.ngaycongvan.Name = "ngaycongvan"
        '
        'hovaten
        '
        Me.hovaten.DataPropertyName = "hovaten"
        Me.hovaten.HeaderText = "Tên khách hàng"
        Me.hovaten.Name = "hovaten"
        '
        'company
        '
        Me.company.DataPropertyName = "company"
        Me.company.HeaderText = "Công ty"
        Me.company.Name = "company"
        '
        'dakiemtra
        '
        Me.dakiemtra.DataPropertyName = "dakiemtra"
        Me.dakiemtra.HeaderText = "Đã kiểm tra"
        Me.dakiemtra.Name = "dakiemtra"
        '
        'tinhtrang
        '
        Me.tinhtrang.DataPropertyName = "tinhtrang"
        Me.tinhtrang.HeaderText = "Tình trạng"
        Me.tinhtrang.Name = "tinhtrang"
        '
        'ghichuchitiet
        '
        Me.ghichuchitiet.DataPropertyName = "ghichu"
        Me.ghichuchitiet.HeaderText = "Ghi chú"
        Me.ghichuchitiet.Name = "ghichuchitiet"
        '
        'approve
        '
        Me.approve.DataPropertyName = "approve"
        Me.approve.HeaderText = "Approve"
        Me.approve.Name = "approve"
        Me.approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'userupdate
        '
        Me.userupdate.DataPropertyName = "userupdate"
        Me.userupdate.HeaderText = "User update"
        Me.userupdate.Name = "userupdate"
        '
        'dateupdate
        '
        Me.dateupdate.DataPropertyName = "dateupdate"
        Me.dateupdate.HeaderText = "Date update"
        Me.dateupdate.Name = "dateupdate"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 48)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 1004
        Me.Label1.Text = "Số công văn :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(283, 15)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1005
        Me.Button1.Text = "Hiển thị"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label2.Location = New System.Drawing.Point(11, 311)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 1006
        Me.Label2.Text = "Công ty :"
        '
        'cboCustomer
        '
        Me.cboCustomer.BackColor = System.Drawing.Color.Pink
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(65, 306)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(698, 21)
        Me.cboCustomer.TabIndex = 1007
        '
        'cboCongvan
        '
        Me.cboCongvan.FormattingEnabled = True
        Me.cboCongvan.Location = New System.Drawing.Point(103, 17)
        Me.cboCongvan.Name = "cboCongvan"
        Me.cboCongvan.Size = New System.Drawing.Size(174, 21)
        Me.cboCongvan.TabIndex = 1008
        '
        'txtlamviectai
        '
        Me.txtlamviectai.Location = New System.Drawing.Point(300, 459)
        Me.txtlamviectai.Name = "txtlamviectai"
        Me.txtlamviectai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlamviectai.Size = New System.Drawing.Size(142, 20)
        Me.txtlamviectai.TabIndex = 1051
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label75.Location = New System.Drawing.Point(296, 443)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(64, 13)
        Me.Label75.TabIndex = 1052
        Me.Label75.Text = "Làm việc tại"
        '
        'txtnoilamviec
        '
        Me.txtnoilamviec.Location = New System.Drawing.Point(133, 459)
        Me.txtnoilamviec.Name = "txtnoilamviec"
        Me.txtnoilamviec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnoilamviec.Size = New System.Drawing.Size(160, 20)
        Me.txtnoilamviec.TabIndex = 1026
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label55.Location = New System.Drawing.Point(130, 443)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(65, 13)
        Me.Label55.TabIndex = 1050
        Me.Label55.Text = "Nơi làm việc"
        '
        'txtnghenghiep
        '
        Me.txtnghenghiep.Location = New System.Drawing.Point(15, 459)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnghenghiep.Size = New System.Drawing.Size(110, 20)
        Me.txtnghenghiep.TabIndex = 1025
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label54.Location = New System.Drawing.Point(12, 443)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(68, 13)
        Me.Label54.TabIndex = 1049
        Me.Label54.Text = "Nghề nghiệp"
        '
        'dtpxinNCden
        '
        Me.dtpxinNCden.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpxinNCden.Location = New System.Drawing.Point(594, 409)
        Me.dtpxinNCden.Name = "dtpxinNCden"
        Me.dtpxinNCden.Size = New System.Drawing.Size(90, 20)
        Me.dtpxinNCden.TabIndex = 1024
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label53.Location = New System.Drawing.Point(591, 393)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 13)
        Me.Label53.TabIndex = 1048
        Me.Label53.Text = "Xin NC đến"
        '
        'dtpxinNCTu
        '
        Me.dtpxinNCTu.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpxinNCTu.Location = New System.Drawing.Point(495, 409)
        Me.dtpxinNCTu.Name = "dtpxinNCTu"
        Me.dtpxinNCTu.Size = New System.Drawing.Size(90, 20)
        Me.dtpxinNCTu.TabIndex = 1023
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label52.Location = New System.Drawing.Point(492, 393)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 13)
        Me.Label52.TabIndex = 1047
        Me.Label52.Text = "Xin NC từ"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label47.Location = New System.Drawing.Point(403, 391)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(71, 13)
        Me.Label47.TabIndex = 1046
        Me.Label47.Text = "Loại hộ chiếu"
        '
        'cboLoaihochieu
        '
        Me.cboLoaihochieu.FormattingEnabled = True
        Me.cboLoaihochieu.Items.AddRange(New Object() {"Phổ thông"})
        Me.cboLoaihochieu.Location = New System.Drawing.Point(403, 409)
        Me.cboLoaihochieu.Name = "cboLoaihochieu"
        Me.cboLoaihochieu.Size = New System.Drawing.Size(83, 21)
        Me.cboLoaihochieu.TabIndex = 1022
        Me.cboLoaihochieu.Text = "Phổ thông"
        '
        'txtsohochieu
        '
        Me.txtsohochieu.Location = New System.Drawing.Point(226, 412)
        Me.txtsohochieu.Name = "txtsohochieu"
        Me.txtsohochieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsohochieu.Size = New System.Drawing.Size(158, 20)
        Me.txtsohochieu.TabIndex = 1021
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label46.Location = New System.Drawing.Point(226, 396)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 13)
        Me.Label46.TabIndex = 1045
        Me.Label46.Text = "Số hộ chiếu"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label45.Location = New System.Drawing.Point(128, 394)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 13)
        Me.Label45.TabIndex = 1044
        Me.Label45.Text = "Quốc tịch hiện nay"
        '
        'cboquoctichhiennay
        '
        Me.cboquoctichhiennay.DropDownWidth = 400
        Me.cboquoctichhiennay.FormattingEnabled = True
        Me.cboquoctichhiennay.Location = New System.Drawing.Point(131, 412)
        Me.cboquoctichhiennay.Name = "cboquoctichhiennay"
        Me.cboquoctichhiennay.Size = New System.Drawing.Size(83, 21)
        Me.cboquoctichhiennay.TabIndex = 1019
        '
        'txtnoisinh
        '
        Me.txtnoisinh.Location = New System.Drawing.Point(14, 412)
        Me.txtnoisinh.Name = "txtnoisinh"
        Me.txtnoisinh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnoisinh.Size = New System.Drawing.Size(111, 20)
        Me.txtnoisinh.TabIndex = 1018
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label44.Location = New System.Drawing.Point(11, 396)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(45, 13)
        Me.Label44.TabIndex = 1043
        Me.Label44.Text = "Nơi sinh"
        '
        'cbonguoi
        '
        Me.cbonguoi.FormattingEnabled = True
        Me.cbonguoi.Items.AddRange(New Object() {"NƯỚC NGOÀI"})
        Me.cbonguoi.Location = New System.Drawing.Point(640, 363)
        Me.cbonguoi.Name = "cbonguoi"
        Me.cbonguoi.Size = New System.Drawing.Size(121, 21)
        Me.cbonguoi.TabIndex = 1017
        Me.cbonguoi.Text = "NƯỚC NGOÀI"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label43.Location = New System.Drawing.Point(638, 347)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 13)
        Me.Label43.TabIndex = 1042
        Me.Label43.Text = "Người"
        '
        'txtdungden
        '
        Me.txtdungden.Location = New System.Drawing.Point(551, 363)
        Me.txtdungden.Name = "txtdungden"
        Me.txtdungden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdungden.Size = New System.Drawing.Size(83, 20)
        Me.txtdungden.TabIndex = 1016
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label42.Location = New System.Drawing.Point(548, 347)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 13)
        Me.Label42.TabIndex = 1041
        Me.Label42.Text = "Đúng đến"
        '
        'txtngaysinh
        '
        Me.txtngaysinh.Location = New System.Drawing.Point(462, 363)
        Me.txtngaysinh.Name = "txtngaysinh"
        Me.txtngaysinh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtngaysinh.Size = New System.Drawing.Size(83, 20)
        Me.txtngaysinh.TabIndex = 1015
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label41.Location = New System.Drawing.Point(459, 347)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 13)
        Me.Label41.TabIndex = 1040
        Me.Label41.Text = "Ngày sinh"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label40.Location = New System.Drawing.Point(403, 347)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 13)
        Me.Label40.TabIndex = 1039
        Me.Label40.Text = "Giới tính"
        '
        'cbogioitinh
        '
        Me.cbogioitinh.FormattingEnabled = True
        Me.cbogioitinh.Items.AddRange(New Object() {"Nam", "Nữ"})
        Me.cbogioitinh.Location = New System.Drawing.Point(403, 363)
        Me.cbogioitinh.Name = "cbogioitinh"
        Me.cbogioitinh.Size = New System.Drawing.Size(51, 21)
        Me.cbogioitinh.TabIndex = 1014
        Me.cbogioitinh.Text = "Nam"
        '
        'txthovatenkhac
        '
        Me.txthovatenkhac.Location = New System.Drawing.Point(226, 363)
        Me.txthovatenkhac.Name = "txthovatenkhac"
        Me.txthovatenkhac.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthovatenkhac.Size = New System.Drawing.Size(158, 20)
        Me.txthovatenkhac.TabIndex = 1013
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label33.Location = New System.Drawing.Point(226, 347)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 13)
        Me.Label33.TabIndex = 1038
        Me.Label33.Text = "Họ tên khác"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Location = New System.Drawing.Point(11, 347)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 1037
        Me.Label11.Text = "Họ và Tên"
        '
        'cbohovaten
        '
        Me.cbohovaten.FormattingEnabled = True
        Me.cbohovaten.Location = New System.Drawing.Point(14, 363)
        Me.cbohovaten.Name = "cbohovaten"
        Me.cbohovaten.Size = New System.Drawing.Size(202, 21)
        Me.cbohovaten.TabIndex = 1012
        '
        'txtghichucv
        '
        Me.txtghichucv.Location = New System.Drawing.Point(70, 485)
        Me.txtghichucv.Multiline = True
        Me.txtghichucv.Name = "txtghichucv"
        Me.txtghichucv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtghichucv.Size = New System.Drawing.Size(223, 41)
        Me.txtghichucv.TabIndex = 1029
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Location = New System.Drawing.Point(18, 489)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 1033
        Me.Label14.Text = "Ghi chú :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Location = New System.Drawing.Point(549, 443)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 1032
        Me.Label13.Text = "Tình trạng :"
        '
        'txtdakiemtra
        '
        Me.txtdakiemtra.Location = New System.Drawing.Point(448, 459)
        Me.txtdakiemtra.Name = "txtdakiemtra"
        Me.txtdakiemtra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdakiemtra.Size = New System.Drawing.Size(98, 20)
        Me.txtdakiemtra.TabIndex = 1027
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.Location = New System.Drawing.Point(444, 443)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 13)
        Me.Label12.TabIndex = 1031
        Me.Label12.Text = "Đã kiểm tra :"
        '
        'cmdcancelvisa
        '
        Me.cmdcancelvisa.Location = New System.Drawing.Point(638, 487)
        Me.cmdcancelvisa.Name = "cmdcancelvisa"
        Me.cmdcancelvisa.Size = New System.Drawing.Size(55, 23)
        Me.cmdcancelvisa.TabIndex = 1059
        Me.cmdcancelvisa.Text = "Cancel"
        Me.cmdcancelvisa.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(552, 511)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(222, 23)
        Me.Button4.TabIndex = 1060
        Me.Button4.Text = "Dành cho người VN định cư ở nước ngoài"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'cmdOkVisa
        '
        Me.cmdOkVisa.Location = New System.Drawing.Point(552, 487)
        Me.cmdOkVisa.Name = "cmdOkVisa"
        Me.cmdOkVisa.Size = New System.Drawing.Size(40, 23)
        Me.cmdOkVisa.TabIndex = 1058
        Me.cmdOkVisa.Text = "Save"
        Me.cmdOkVisa.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox3.Controls.Add(Me.Button14)
        Me.GroupBox3.Controls.Add(Me.txtquanhe)
        Me.GroupBox3.Controls.Add(Me.Label60)
        Me.GroupBox3.Controls.Add(Me.txtdiachithannhanoVN)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.txthotenthannhanoVN)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.TextBox22)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.cbodangdinhcutai)
        Me.GroupBox3.Controls.Add(Me.txtlydoroivietnam)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Location = New System.Drawing.Point(147, 77)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(583, 144)
        Me.GroupBox3.TabIndex = 1061
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dành cho người VN định cư ở nước ngoài"
        Me.GroupBox3.Visible = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(11, 111)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(71, 23)
        Me.Button14.TabIndex = 6
        Me.Button14.Text = "Exit"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'txtquanhe
        '
        Me.txtquanhe.Location = New System.Drawing.Point(425, 85)
        Me.txtquanhe.Name = "txtquanhe"
        Me.txtquanhe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtquanhe.Size = New System.Drawing.Size(152, 20)
        Me.txtquanhe.TabIndex = 5
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label60.Location = New System.Drawing.Point(422, 69)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(48, 13)
        Me.Label60.TabIndex = 590
        Me.Label60.Text = "Quan hệ"
        '
        'txtdiachithannhanoVN
        '
        Me.txtdiachithannhanoVN.Location = New System.Drawing.Point(221, 85)
        Me.txtdiachithannhanoVN.Name = "txtdiachithannhanoVN"
        Me.txtdiachithannhanoVN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiachithannhanoVN.Size = New System.Drawing.Size(198, 20)
        Me.txtdiachithannhanoVN.TabIndex = 4
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label59.Location = New System.Drawing.Point(218, 69)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(118, 13)
        Me.Label59.TabIndex = 588
        Me.Label59.Text = "Địa chỉ thân nhân ở VN"
        '
        'txthotenthannhanoVN
        '
        Me.txthotenthannhanoVN.Location = New System.Drawing.Point(11, 85)
        Me.txthotenthannhanoVN.Name = "txthotenthannhanoVN"
        Me.txthotenthannhanoVN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthotenthannhanoVN.Size = New System.Drawing.Size(198, 20)
        Me.txthotenthannhanoVN.TabIndex = 3
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label58.Location = New System.Drawing.Point(8, 69)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(117, 13)
        Me.Label58.TabIndex = 586
        Me.Label58.Text = "Họ tên thân nhân ở VN"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(348, 40)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox22.Size = New System.Drawing.Size(229, 20)
        Me.TextBox22.TabIndex = 2
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label57.Location = New System.Drawing.Point(218, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(86, 13)
        Me.Label57.TabIndex = 583
        Me.Label57.Text = "Đang định cư tại"
        '
        'cbodangdinhcutai
        '
        Me.cbodangdinhcutai.FormattingEnabled = True
        Me.cbodangdinhcutai.Location = New System.Drawing.Point(221, 40)
        Me.cbodangdinhcutai.Name = "cbodangdinhcutai"
        Me.cbodangdinhcutai.Size = New System.Drawing.Size(121, 21)
        Me.cbodangdinhcutai.TabIndex = 1
        '
        'txtlydoroivietnam
        '
        Me.txtlydoroivietnam.Location = New System.Drawing.Point(11, 40)
        Me.txtlydoroivietnam.Name = "txtlydoroivietnam"
        Me.txtlydoroivietnam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlydoroivietnam.Size = New System.Drawing.Size(198, 20)
        Me.txtlydoroivietnam.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label56.Location = New System.Drawing.Point(8, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 13)
        Me.Label56.TabIndex = 581
        Me.Label56.Text = "Ly do rời VN"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(595, 487)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 23)
        Me.Button2.TabIndex = 1062
        Me.Button2.Text = "Next"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(696, 487)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 23)
        Me.Button3.TabIndex = 1063
        Me.Button3.Text = "Print"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(363, 15)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(86, 23)
        Me.Button5.TabIndex = 1064
        Me.Button5.Text = "Thêm khách"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(736, 487)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(36, 23)
        Me.Button6.TabIndex = 1065
        Me.Button6.Text = "Exit"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'txtsuco
        '
        Me.txtsuco.Location = New System.Drawing.Point(363, 487)
        Me.txtsuco.Multiline = True
        Me.txtsuco.Name = "txtsuco"
        Me.txtsuco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsuco.Size = New System.Drawing.Size(183, 41)
        Me.txtsuco.TabIndex = 1066
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(314, 492)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 1067
        Me.Label3.Text = "Sự cố :"
        '
        'txttinhtrang
        '
        Me.txttinhtrang.FormattingEnabled = True
        Me.txttinhtrang.Items.AddRange(New Object() {"URGENT", "NORMAL", "TOP URGENT"})
        Me.txttinhtrang.Location = New System.Drawing.Point(552, 458)
        Me.txttinhtrang.Name = "txttinhtrang"
        Me.txttinhtrang.Size = New System.Drawing.Size(220, 21)
        Me.txttinhtrang.TabIndex = 1068
        Me.txttinhtrang.Text = "URGENT"
        '
        'frmCongvan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 546)
        Me.Controls.Add(Me.txttinhtrang)
        Me.Controls.Add(Me.txtsuco)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cmdcancelvisa)
        Me.Controls.Add(Me.cboCongvan)
        Me.Controls.Add(Me.cmdOkVisa)
        Me.Controls.Add(Me.txtlamviectai)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.txtnoilamviec)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.txtnghenghiep)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.dtpxinNCden)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.dtpxinNCTu)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.cboLoaihochieu)
        Me.Controls.Add(Me.txtsohochieu)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.cboquoctichhiennay)
        Me.Controls.Add(Me.txtnoisinh)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.cbonguoi)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.txtdungden)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txtngaysinh)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.cbogioitinh)
        Me.Controls.Add(Me.txthovatenkhac)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbohovaten)
        Me.Controls.Add(Me.txtghichucv)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtdakiemtra)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cboCustomer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCongvan"
        Me.Text = "Chi tiết Công văn"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cboCongvan As System.Windows.Forms.ComboBox
    Friend WithEvents txtlamviectai As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtnoilamviec As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtnghenghiep As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents dtpxinNCden As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents dtpxinNCTu As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cboLoaihochieu As System.Windows.Forms.ComboBox
    Friend WithEvents txtsohochieu As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cboquoctichhiennay As System.Windows.Forms.ComboBox
    Friend WithEvents txtnoisinh As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cbonguoi As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtdungden As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtngaysinh As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cbogioitinh As System.Windows.Forms.ComboBox
    Friend WithEvents txthovatenkhac As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbohovaten As System.Windows.Forms.ComboBox
    Friend WithEvents txtghichucv As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtdakiemtra As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdcancelvisa As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmdOkVisa As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents txtquanhe As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtdiachithannhanoVN As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txthotenthannhanoVN As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents cbodangdinhcutai As System.Windows.Forms.ComboBox
    Friend WithEvents txtlydoroivietnam As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chitietcongvanid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents congvanid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents socongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaycongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hovaten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dakiemtra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tinhtrang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichuchitiet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userupdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateupdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txtsuco As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttinhtrang As System.Windows.Forms.ComboBox
End Class

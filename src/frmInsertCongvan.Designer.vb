<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertCongvan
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
        Dim CustomerListStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomerListStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomerListStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsertCongvan))
        Me.chkall = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.fraUpdate = New System.Windows.Forms.TabControl()
        Me.tbcCongTy = New System.Windows.Forms.TabPage()
        Me.txtghichucv = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtsocv = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtngaycv = New System.Windows.Forms.DateTimePicker()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cboloaicv = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboNoinhanthithuc = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboGiatrithithuc = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbodonviguikhach = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintNhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgdContianerOutboundNotify = New System.Windows.Forms.DataGridView()
        Me.txttrangthai = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.congvanid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.socongvan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ngaycongvan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.loaicongvan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.donviguikhach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.giatrithithuc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.noinhanthithuc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.trangthai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dateupdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.userupdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fraUpdate.SuspendLayout()
        Me.tbcCongTy.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkall
        '
        Me.chkall.AutoSize = True
        Me.chkall.Checked = True
        Me.chkall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkall.Location = New System.Drawing.Point(406, 5)
        Me.chkall.Name = "chkall"
        Me.chkall.Size = New System.Drawing.Size(71, 17)
        Me.chkall.TabIndex = 2469
        Me.chkall.Text = "Điều kiện"
        Me.chkall.UseVisualStyleBackColor = True
        '
        'SaveFileDialog
        '
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.tbcCongTy)
        Me.fraUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraUpdate.Location = New System.Drawing.Point(11, 381)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.ShowToolTips = True
        Me.fraUpdate.Size = New System.Drawing.Size(798, 173)
        Me.fraUpdate.TabIndex = 2464
        '
        'tbcCongTy
        '
        Me.tbcCongTy.BackColor = System.Drawing.Color.PaleGreen
        Me.tbcCongTy.Controls.Add(Me.txttrangthai)
        Me.tbcCongTy.Controls.Add(Me.Label5)
        Me.tbcCongTy.Controls.Add(Me.txtghichucv)
        Me.tbcCongTy.Controls.Add(Me.Label14)
        Me.tbcCongTy.Controls.Add(Me.txtsocv)
        Me.tbcCongTy.Controls.Add(Me.Label7)
        Me.tbcCongTy.Controls.Add(Me.txtngaycv)
        Me.tbcCongTy.Controls.Add(Me.Label76)
        Me.tbcCongTy.Controls.Add(Me.cboloaicv)
        Me.tbcCongTy.Controls.Add(Me.Label2)
        Me.tbcCongTy.Controls.Add(Me.cboNoinhanthithuc)
        Me.tbcCongTy.Controls.Add(Me.Label3)
        Me.tbcCongTy.Controls.Add(Me.cboGiatrithithuc)
        Me.tbcCongTy.Controls.Add(Me.Label4)
        Me.tbcCongTy.Controls.Add(Me.cbodonviguikhach)
        Me.tbcCongTy.Controls.Add(Me.Label10)
        Me.tbcCongTy.Controls.Add(Me.Label1)
        Me.tbcCongTy.Controls.Add(Me.cmdOK)
        Me.tbcCongTy.Controls.Add(Me.cmdCancel)
        Me.tbcCongTy.ForeColor = System.Drawing.Color.Blue
        Me.tbcCongTy.Location = New System.Drawing.Point(4, 22)
        Me.tbcCongTy.Name = "tbcCongTy"
        Me.tbcCongTy.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcCongTy.Size = New System.Drawing.Size(790, 147)
        Me.tbcCongTy.TabIndex = 0
        Me.tbcCongTy.Text = "Thông tin công văn"
        Me.tbcCongTy.ToolTipText = "Thông Tin Công Ty"
        Me.tbcCongTy.UseVisualStyleBackColor = True
        '
        'txtghichucv
        '
        Me.txtghichucv.Location = New System.Drawing.Point(16, 87)
        Me.txtghichucv.Multiline = True
        Me.txtghichucv.Name = "txtghichucv"
        Me.txtghichucv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtghichucv.Size = New System.Drawing.Size(369, 41)
        Me.txtghichucv.TabIndex = 2487
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Location = New System.Drawing.Point(14, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 2488
        Me.Label14.Text = "Ghi chú :"
        '
        'txtsocv
        '
        Me.txtsocv.Location = New System.Drawing.Point(16, 34)
        Me.txtsocv.Name = "txtsocv"
        Me.txtsocv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsocv.Size = New System.Drawing.Size(98, 20)
        Me.txtsocv.TabIndex = 2485
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(13, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 2486
        Me.Label7.Text = "Số CV :"
        '
        'txtngaycv
        '
        Me.txtngaycv.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtngaycv.Location = New System.Drawing.Point(119, 34)
        Me.txtngaycv.Name = "txtngaycv"
        Me.txtngaycv.Size = New System.Drawing.Size(99, 20)
        Me.txtngaycv.TabIndex = 2484
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.SystemColors.Control
        Me.Label76.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label76.Location = New System.Drawing.Point(228, 17)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(44, 13)
        Me.Label76.TabIndex = 2483
        Me.Label76.Text = "Loại CV"
        '
        'cboloaicv
        '
        Me.cboloaicv.FormattingEnabled = True
        Me.cboloaicv.Items.AddRange(New Object() {"1", "3N", "6N"})
        Me.cboloaicv.Location = New System.Drawing.Point(228, 34)
        Me.cboloaicv.Name = "cboloaicv"
        Me.cboloaicv.Size = New System.Drawing.Size(73, 21)
        Me.cboloaicv.TabIndex = 2482
        Me.cboloaicv.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(506, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 2481
        Me.Label2.Text = "Nơi nhận thị thực"
        '
        'cboNoinhanthithuc
        '
        Me.cboNoinhanthithuc.FormattingEnabled = True
        Me.cboNoinhanthithuc.Location = New System.Drawing.Point(509, 34)
        Me.cboNoinhanthithuc.Name = "cboNoinhanthithuc"
        Me.cboNoinhanthithuc.Size = New System.Drawing.Size(256, 21)
        Me.cboNoinhanthithuc.TabIndex = 2477
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(405, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 2480
        Me.Label3.Text = "Giá trị thị thực"
        '
        'cboGiatrithithuc
        '
        Me.cboGiatrithithuc.FormattingEnabled = True
        Me.cboGiatrithithuc.Items.AddRange(New Object() {"MỘT", "NHIỀU"})
        Me.cboGiatrithithuc.Location = New System.Drawing.Point(405, 34)
        Me.cboGiatrithithuc.Name = "cboGiatrithithuc"
        Me.cboGiatrithithuc.Size = New System.Drawing.Size(97, 21)
        Me.cboGiatrithithuc.TabIndex = 2476
        Me.cboGiatrithithuc.Text = "MỘT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(297, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 2479
        Me.Label4.Text = "Đơn vị gữi khách"
        '
        'cbodonviguikhach
        '
        Me.cbodonviguikhach.FormattingEnabled = True
        Me.cbodonviguikhach.Location = New System.Drawing.Point(303, 34)
        Me.cbodonviguikhach.Name = "cbodonviguikhach"
        Me.cbodonviguikhach.Size = New System.Drawing.Size(83, 21)
        Me.cbodonviguikhach.TabIndex = 2475
        Me.cbodonviguikhach.Text = "202"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.Location = New System.Drawing.Point(116, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 2478
        Me.Label10.Text = "Ngày CV :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(22, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 2424
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(511, 86)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 17
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(594, 86)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.InsertToolStripMenuItem, Me.EditToolStripMenuItem, Me.PrintNhToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.smnuPrint, Me.ExitToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(826, 24)
        Me.MenuStrip.TabIndex = 2463
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.smnuSearch.Size = New System.Drawing.Size(54, 20)
        Me.smnuSearch.Text = "&Search"
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.InsertToolStripMenuItem.Text = "Insert"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'PrintNhToolStripMenuItem
        '
        Me.PrintNhToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.PrintNhToolStripMenuItem.Name = "PrintNhToolStripMenuItem"
        Me.PrintNhToolStripMenuItem.Size = New System.Drawing.Size(106, 20)
        Me.PrintNhToolStripMenuItem.Text = "Print (Công văn)"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.DeleteToolStripMenuItem.Text = "&Delete"
        '
        'smnuPrint
        '
        Me.smnuPrint.ForeColor = System.Drawing.Color.Maroon
        Me.smnuPrint.Name = "smnuPrint"
        Me.smnuPrint.Size = New System.Drawing.Size(52, 20)
        Me.smnuPrint.Text = "Export"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'dgdContianerOutboundNotify
        '
        Me.dgdContianerOutboundNotify.AllowUserToAddRows = False
        Me.dgdContianerOutboundNotify.AllowUserToDeleteRows = False
        Me.dgdContianerOutboundNotify.AllowUserToOrderColumns = True
        Me.dgdContianerOutboundNotify.AllowUserToResizeColumns = False
        Me.dgdContianerOutboundNotify.AllowUserToResizeRows = False
        Me.dgdContianerOutboundNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdContianerOutboundNotify.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgdContianerOutboundNotify.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgdContianerOutboundNotify.BackgroundColor = System.Drawing.Color.White
        CustomerListStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        CustomerListStyle5.BackColor = System.Drawing.SystemColors.Control
        CustomerListStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CustomerListStyle5.ForeColor = System.Drawing.Color.Maroon
        CustomerListStyle5.SelectionBackColor = System.Drawing.Color.Blue
        CustomerListStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        CustomerListStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.ColumnHeadersDefaultCellStyle = CustomerListStyle5
        Me.dgdContianerOutboundNotify.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContianerOutboundNotify.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.congvanid, Me.socongvan, Me.ngaycongvan, Me.loaicongvan, Me.donviguikhach, Me.giatrithithuc, Me.noinhanthithuc, Me.trangthai, Me.ghichu, Me.approve, Me.dateupdate, Me.userupdate})
        CustomerListStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CustomerListStyle6.BackColor = System.Drawing.Color.White
        CustomerListStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CustomerListStyle6.ForeColor = System.Drawing.Color.Black
        CustomerListStyle6.SelectionBackColor = System.Drawing.Color.Blue
        CustomerListStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        CustomerListStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdContianerOutboundNotify.DefaultCellStyle = CustomerListStyle6
        Me.dgdContianerOutboundNotify.Location = New System.Drawing.Point(11, 37)
        Me.dgdContianerOutboundNotify.Name = "dgdContianerOutboundNotify"
        CustomerListStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CustomerListStyle7.BackColor = System.Drawing.SystemColors.Control
        CustomerListStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CustomerListStyle7.ForeColor = System.Drawing.Color.Blue
        CustomerListStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        CustomerListStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        CustomerListStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.RowHeadersDefaultCellStyle = CustomerListStyle7
        Me.dgdContianerOutboundNotify.Size = New System.Drawing.Size(798, 338)
        Me.dgdContianerOutboundNotify.TabIndex = 2466
        '
        'txttrangthai
        '
        Me.txttrangthai.Location = New System.Drawing.Point(404, 87)
        Me.txttrangthai.Name = "txttrangthai"
        Me.txttrangthai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttrangthai.Size = New System.Drawing.Size(98, 20)
        Me.txttrangthai.TabIndex = 2489
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(401, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 2490
        Me.Label5.Text = "Trạng thái :"
        '
        'congvanid
        '
        Me.congvanid.DataPropertyName = "congvanid"
        Me.congvanid.HeaderText = "congvanid"
        Me.congvanid.Name = "congvanid"
        Me.congvanid.Visible = False
        Me.congvanid.Width = 91
        '
        'socongvan
        '
        Me.socongvan.DataPropertyName = "socongvan"
        Me.socongvan.HeaderText = "Số Công văn"
        Me.socongvan.Name = "socongvan"
        Me.socongvan.Width = 97
        '
        'ngaycongvan
        '
        Me.ngaycongvan.DataPropertyName = "ngaycongvan"
        Me.ngaycongvan.HeaderText = "Ngày công văn"
        Me.ngaycongvan.Name = "ngaycongvan"
        Me.ngaycongvan.Width = 89
        '
        'loaicongvan
        '
        Me.loaicongvan.DataPropertyName = "loaicongvan"
        Me.loaicongvan.HeaderText = "Loại công văn"
        Me.loaicongvan.Name = "loaicongvan"
        Me.loaicongvan.Width = 85
        '
        'donviguikhach
        '
        Me.donviguikhach.DataPropertyName = "donviguikhach"
        Me.donviguikhach.HeaderText = "Đơn vị gửi khách"
        Me.donviguikhach.Name = "donviguikhach"
        Me.donviguikhach.Width = 118
        '
        'giatrithithuc
        '
        Me.giatrithithuc.DataPropertyName = "giatrithithuc"
        Me.giatrithithuc.HeaderText = "Giá trị thị thực"
        Me.giatrithithuc.Name = "giatrithithuc"
        Me.giatrithithuc.Width = 81
        '
        'noinhanthithuc
        '
        Me.noinhanthithuc.DataPropertyName = "noinhanthithuc"
        Me.noinhanthithuc.HeaderText = "Nơi nhận thị thực"
        Me.noinhanthithuc.Name = "noinhanthithuc"
        Me.noinhanthithuc.Width = 97
        '
        'trangthai
        '
        Me.trangthai.DataPropertyName = "trangthai"
        Me.trangthai.HeaderText = "Trạng thái"
        Me.trangthai.Name = "trangthai"
        Me.trangthai.Width = 83
        '
        'ghichu
        '
        Me.ghichu.DataPropertyName = "ghichu"
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        Me.ghichu.Width = 70
        '
        'approve
        '
        Me.approve.DataPropertyName = "approve"
        Me.approve.HeaderText = "Approve"
        Me.approve.Name = "approve"
        Me.approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.approve.Width = 79
        '
        'dateupdate
        '
        Me.dateupdate.DataPropertyName = "dateupdate"
        Me.dateupdate.HeaderText = "Date update"
        Me.dateupdate.Name = "dateupdate"
        Me.dateupdate.Width = 94
        '
        'userupdate
        '
        Me.userupdate.DataPropertyName = "userupdate"
        Me.userupdate.HeaderText = "User Update"
        Me.userupdate.Name = "userupdate"
        Me.userupdate.Width = 95
        '
        'frmInsertCongvan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 565)
        Me.Controls.Add(Me.chkall)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.dgdContianerOutboundNotify)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInsertCongvan"
        Me.Text = "Thêm mới Công văn"
        Me.fraUpdate.ResumeLayout(False)
        Me.tbcCongTy.ResumeLayout(False)
        Me.tbcCongTy.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkall As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents fraUpdate As System.Windows.Forms.TabControl
    Friend WithEvents tbcCongTy As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintNhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgdContianerOutboundNotify As System.Windows.Forms.DataGridView
    Friend WithEvents txtsocv As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtngaycv As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents cboloaicv As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboNoinhanthithuc As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboGiatrithithuc As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbodonviguikhach As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtghichucv As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txttrangthai As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents congvanid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents socongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaycongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaicongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents donviguikhach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents giatrithithuc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noinhanthithuc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trangthai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dateupdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents userupdate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

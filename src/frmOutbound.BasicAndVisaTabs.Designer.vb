Partial Class frmOutbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgdThemhinh.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hinhID, Me.blob_idHinh, Me.path})
        Me.dgdThemhinh.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdThemhinh.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgdThemhinh.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdThemhinh.Location = New System.Drawing.Point(6, 12)
        Me.dgdThemhinh.Name = "dgdThemhinh"
        Me.dgdThemhinh.Size = New System.Drawing.Size(972, 244)
        Me.dgdThemhinh.TabIndex = 265
        '
        'hinhID
        '
        Me.hinhID.DataPropertyName = "hinhID"
        Me.hinhID.HeaderText = "hinhID"
        Me.hinhID.Name = "hinhID"
        Me.hinhID.Visible = False
        '
        'blob_idHinh
        '
        Me.blob_idHinh.DataPropertyName = "blob_id"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Navy
        Me.blob_idHinh.DefaultCellStyle = DataGridViewCellStyle5
        Me.blob_idHinh.HeaderText = "BLOB_ID"
        Me.blob_idHinh.Name = "blob_idHinh"
        Me.blob_idHinh.ReadOnly = True
        Me.blob_idHinh.Visible = False
        '
        'path
        '
        Me.path.DataPropertyName = "path"
        Me.path.HeaderText = "Đường dẫn"
        Me.path.Name = "path"
        Me.path.Width = 400
        '
        'cmdCancelHinh
        '
        Me.cmdCancelHinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancelHinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelHinh.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancelHinh.Location = New System.Drawing.Point(174, 300)
        Me.cmdCancelHinh.Name = "cmdCancelHinh"
        Me.cmdCancelHinh.Size = New System.Drawing.Size(64, 22)
        Me.cmdCancelHinh.TabIndex = 263
        Me.cmdCancelHinh.Text = "&Hủy bỏ"
        '
        'cmdOKHinh
        '
        Me.cmdOKHinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOKHinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKHinh.ForeColor = System.Drawing.Color.Navy
        Me.cmdOKHinh.Location = New System.Drawing.Point(104, 300)
        Me.cmdOKHinh.Name = "cmdOKHinh"
        Me.cmdOKHinh.Size = New System.Drawing.Size(64, 22)
        Me.cmdOKHinh.TabIndex = 262
        Me.cmdOKHinh.Text = "&Đồng ý"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtref)
        Me.TabPage1.Controls.Add(Me.Label67)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.cboContract)
        Me.TabPage1.Controls.Add(Me.txtghichu)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.cboloaihinhdichvu)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cbotenCongty)
        Me.TabPage1.Controls.Add(Me.chkClose)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtNgaythuchien)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtNGAYBOOKING)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(989, 368)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Thông tin cơ bản"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtref
        '
        Me.txtref.Location = New System.Drawing.Point(158, 21)
        Me.txtref.Name = "txtref"
        Me.txtref.Size = New System.Drawing.Size(217, 20)
        Me.txtref.TabIndex = 448
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label67.Location = New System.Drawing.Point(6, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(110, 13)
        Me.Label67.TabIndex = 449
        Me.Label67.Text = "Số tham chiếu (Ref.) :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label6.Location = New System.Drawing.Point(387, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 447
        Me.Label6.Text = "Hợp đồng (Contract) :"
        '
        'cboContract
        '
        Me.cboContract.FormattingEnabled = True
        Me.cboContract.Location = New System.Drawing.Point(498, 21)
        Me.cboContract.Name = "cboContract"
        Me.cboContract.Size = New System.Drawing.Size(204, 21)
        Me.cboContract.TabIndex = 446
        '
        'txtghichu
        '
        Me.txtghichu.Location = New System.Drawing.Point(158, 131)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(544, 74)
        Me.txtghichu.TabIndex = 444
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 445
        Me.Label5.Text = "Ghi chú (Remarks) :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(5, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 13)
        Me.Label4.TabIndex = 290
        Me.Label4.Text = "Loại hình dịch vụ (Services):"
        '
        'cboloaihinhdichvu
        '
        Me.cboloaihinhdichvu.FormattingEnabled = True
        Me.cboloaihinhdichvu.Location = New System.Drawing.Point(159, 74)
        Me.cboloaihinhdichvu.Name = "cboloaihinhdichvu"
        Me.cboloaihinhdichvu.Size = New System.Drawing.Size(543, 21)
        Me.cboloaihinhdichvu.TabIndex = 289
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(5, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 288
        Me.Label3.Text = "Tên công ty (Client) :"
        '
        'cbotenCongty
        '
        Me.cbotenCongty.FormattingEnabled = True
        Me.cbotenCongty.Location = New System.Drawing.Point(159, 47)
        Me.cbotenCongty.Name = "cbotenCongty"
        Me.cbotenCongty.Size = New System.Drawing.Size(543, 21)
        Me.cbotenCongty.TabIndex = 287
        '
        'chkClose
        '
        Me.chkClose.AutoSize = True
        Me.chkClose.Location = New System.Drawing.Point(711, 76)
        Me.chkClose.Name = "chkClose"
        Me.chkClose.Size = New System.Drawing.Size(52, 17)
        Me.chkClose.TabIndex = 286
        Me.chkClose.Text = "Close"
        Me.chkClose.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label9.Location = New System.Drawing.Point(291, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 13)
        Me.Label9.TabIndex = 245
        Me.Label9.Text = "Ngày thực hiện :"
        '
        'txtNgaythuchien
        '
        Me.txtNgaythuchien.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaythuchien.Location = New System.Drawing.Point(387, 101)
        Me.txtNgaythuchien.Name = "txtNgaythuchien"
        Me.txtNgaythuchien.Size = New System.Drawing.Size(82, 20)
        Me.txtNgaythuchien.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(6, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "Ngày bắt đầu :"
        '
        'txtNGAYBOOKING
        '
        Me.txtNGAYBOOKING.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNGAYBOOKING.Location = New System.Drawing.Point(158, 101)
        Me.txtNGAYBOOKING.Name = "txtNGAYBOOKING"
        Me.txtNGAYBOOKING.Size = New System.Drawing.Size(97, 20)
        Me.txtNGAYBOOKING.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.tabvisa)
        Me.TabControl1.Location = New System.Drawing.Point(11, 213)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(997, 394)
        Me.TabControl1.TabIndex = 2
        Me.TabControl1.Visible = False
        '
        'tabvisa
        '
        Me.tabvisa.Controls.Add(Me.txtngaycv)
        Me.tabvisa.Controls.Add(Me.Label76)
        Me.tabvisa.Controls.Add(Me.cboloaicv)
        Me.tabvisa.Controls.Add(Me.txtlamviectai)
        Me.tabvisa.Controls.Add(Me.Label75)
        Me.tabvisa.Controls.Add(Me.GroupBox6)
        Me.tabvisa.Controls.Add(Me.cmdcancelvisa)
        Me.tabvisa.Controls.Add(Me.GroupBox3)
        Me.tabvisa.Controls.Add(Me.Button4)
        Me.tabvisa.Controls.Add(Me.txtnoilamviec)
        Me.tabvisa.Controls.Add(Me.Label55)
        Me.tabvisa.Controls.Add(Me.txtnghenghiep)
        Me.tabvisa.Controls.Add(Me.Label54)
        Me.tabvisa.Controls.Add(Me.dtpxinNCden)
        Me.tabvisa.Controls.Add(Me.Label53)
        Me.tabvisa.Controls.Add(Me.dtpxinNCTu)
        Me.tabvisa.Controls.Add(Me.Label52)
        Me.tabvisa.Controls.Add(Me.Label47)
        Me.tabvisa.Controls.Add(Me.cboLoaihochieu)
        Me.tabvisa.Controls.Add(Me.txtsohochieu)
        Me.tabvisa.Controls.Add(Me.Label46)
        Me.tabvisa.Controls.Add(Me.TextBox17)
        Me.tabvisa.Controls.Add(Me.Label45)
        Me.tabvisa.Controls.Add(Me.cboquoctichhiennay)
        Me.tabvisa.Controls.Add(Me.txtnoisinh)
        Me.tabvisa.Controls.Add(Me.Label44)
        Me.tabvisa.Controls.Add(Me.cbonguoi)
        Me.tabvisa.Controls.Add(Me.Label43)
        Me.tabvisa.Controls.Add(Me.txtdungden)
        Me.tabvisa.Controls.Add(Me.Label42)
        Me.tabvisa.Controls.Add(Me.txtngaysinh)
        Me.tabvisa.Controls.Add(Me.Label41)
        Me.tabvisa.Controls.Add(Me.Label40)
        Me.tabvisa.Controls.Add(Me.cbogioitinh)
        Me.tabvisa.Controls.Add(Me.txthovatenkhac)
        Me.tabvisa.Controls.Add(Me.Label33)
        Me.tabvisa.Controls.Add(Me.Label11)
        Me.tabvisa.Controls.Add(Me.cbohovaten)
        Me.tabvisa.Controls.Add(Me.Label31)
        Me.tabvisa.Controls.Add(Me.cboNoinhanthithuc)
        Me.tabvisa.Controls.Add(Me.Label27)
        Me.tabvisa.Controls.Add(Me.cboGiatrithithuc)
        Me.tabvisa.Controls.Add(Me.Label26)
        Me.tabvisa.Controls.Add(Me.cbodonviguikhach)
        Me.tabvisa.Controls.Add(Me.cmdOkVisa)
        Me.tabvisa.Controls.Add(Me.GroupBox2)
        Me.tabvisa.Controls.Add(Me.txtghichucv)
        Me.tabvisa.Controls.Add(Me.Label14)
        Me.tabvisa.Controls.Add(Me.txttinhtrang)
        Me.tabvisa.Controls.Add(Me.Label13)
        Me.tabvisa.Controls.Add(Me.txtdakiemtra)
        Me.tabvisa.Controls.Add(Me.Label12)
        Me.tabvisa.Controls.Add(Me.Label10)
        Me.tabvisa.Controls.Add(Me.txtsocv)
        Me.tabvisa.Controls.Add(Me.Label7)
        Me.tabvisa.Controls.Add(Me.DataGridView1)
        Me.tabvisa.Location = New System.Drawing.Point(4, 22)
        Me.tabvisa.Name = "tabvisa"
        Me.tabvisa.Padding = New System.Windows.Forms.Padding(3)
        Me.tabvisa.Size = New System.Drawing.Size(989, 368)
        Me.tabvisa.TabIndex = 22
        Me.tabvisa.Text = "Thông tin VISA"
        Me.tabvisa.UseVisualStyleBackColor = True
        '
        'txtngaycv
        '
        Me.txtngaycv.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtngaycv.Location = New System.Drawing.Point(111, 27)
        Me.txtngaycv.Name = "txtngaycv"
        Me.txtngaycv.Size = New System.Drawing.Size(99, 20)
        Me.txtngaycv.TabIndex = 1006
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label76.Location = New System.Drawing.Point(210, 10)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(44, 13)
        Me.Label76.TabIndex = 1005
        Me.Label76.Text = "Loại CV"
        '
        'cboloaicv
        '
        Me.cboloaicv.FormattingEnabled = True
        Me.cboloaicv.Items.AddRange(New Object() {"1", "3N", "6N"})
        Me.cboloaicv.Location = New System.Drawing.Point(216, 26)
        Me.cboloaicv.Name = "cboloaicv"
        Me.cboloaicv.Size = New System.Drawing.Size(73, 21)
        Me.cboloaicv.TabIndex = 1004
        Me.cboloaicv.Text = "1"
        '
        'txtlamviectai
        '
        Me.txtlamviectai.Location = New System.Drawing.Point(668, 248)
        Me.txtlamviectai.Name = "txtlamviectai"
        Me.txtlamviectai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlamviectai.Size = New System.Drawing.Size(142, 20)
        Me.txtlamviectai.TabIndex = 1002
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label75.Location = New System.Drawing.Point(664, 232)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(64, 13)
        Me.Label75.TabIndex = 1003
        Me.Label75.Text = "Làm việc tại"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.txtrow2)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.cborow3)
        Me.GroupBox6.Controls.Add(Me.txtrow1)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Location = New System.Drawing.Point(395, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(583, 199)
        Me.GroupBox6.TabIndex = 1001
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Print"
        Me.GroupBox6.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(419, 165)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(71, 23)
        Me.Button5.TabIndex = 587
        Me.Button5.Text = "Print"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(496, 165)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(71, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtrow2
        '
        Me.txtrow2.Location = New System.Drawing.Point(11, 85)
        Me.txtrow2.Name = "txtrow2"
        Me.txtrow2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrow2.Size = New System.Drawing.Size(556, 20)
        Me.txtrow2.TabIndex = 3
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label77.Location = New System.Drawing.Point(8, 69)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(38, 13)
        Me.Label77.TabIndex = 586
        Me.Label77.Text = "Row 2"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label78.Location = New System.Drawing.Point(8, 117)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(38, 13)
        Me.Label78.TabIndex = 583
        Me.Label78.Text = "Row 3"
        '
        'cborow3
        '
        Me.cborow3.FormattingEnabled = True
        Me.cborow3.Items.AddRange(New Object() {"(Công ty nước ngoài xin cấp thực ký hiệu B2)", "(Công ty Cổ phần trong nước xin cấp thực ký hiệu B3)", "(Thân nhân của kỹ sư,  xin cấp thực ký hiệu C1)"})
        Me.cborow3.Location = New System.Drawing.Point(11, 133)
        Me.cborow3.Name = "cborow3"
        Me.cborow3.Size = New System.Drawing.Size(556, 21)
        Me.cborow3.TabIndex = 1
        '
        'txtrow1
        '
        Me.txtrow1.Location = New System.Drawing.Point(11, 40)
        Me.txtrow1.Name = "txtrow1"
        Me.txtrow1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrow1.Size = New System.Drawing.Size(556, 20)
        Me.txtrow1.TabIndex = 0
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label79.Location = New System.Drawing.Point(8, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(38, 13)
        Me.Label79.TabIndex = 581
        Me.Label79.Text = "Row 1"
        '
        'cmdcancelvisa
        '
        Me.cmdcancelvisa.Location = New System.Drawing.Point(745, 333)
        Me.cmdcancelvisa.Name = "cmdcancelvisa"
        Me.cmdcancelvisa.Size = New System.Drawing.Size(71, 23)
        Me.cmdcancelvisa.TabIndex = 24
        Me.cmdcancelvisa.Text = "Cancel"
        Me.cmdcancelvisa.UseVisualStyleBackColor = True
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
        Me.GroupBox3.Location = New System.Drawing.Point(371, 61)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(583, 144)
        Me.GroupBox3.TabIndex = 597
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
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(822, 333)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(156, 23)
        Me.Button4.TabIndex = 25
        Me.Button4.Text = "Dành cho người VN định cư ở nước ngoài"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtnoilamviec
        '
        Me.txtnoilamviec.Location = New System.Drawing.Point(501, 248)
        Me.txtnoilamviec.Name = "txtnoilamviec"
        Me.txtnoilamviec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnoilamviec.Size = New System.Drawing.Size(160, 20)
        Me.txtnoilamviec.TabIndex = 19
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label55.Location = New System.Drawing.Point(498, 232)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(65, 13)
        Me.Label55.TabIndex = 595
        Me.Label55.Text = "Nơi làm việc"
        '
        'txtnghenghiep
        '
        Me.txtnghenghiep.Location = New System.Drawing.Point(415, 248)
        Me.txtnghenghiep.Name = "txtnghenghiep"
        Me.txtnghenghiep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnghenghiep.Size = New System.Drawing.Size(81, 20)
        Me.txtnghenghiep.TabIndex = 18
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label54.Location = New System.Drawing.Point(412, 232)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(68, 13)
        Me.Label54.TabIndex = 593
        Me.Label54.Text = "Nghề nghiệp"
        '
        'dtpxinNCden
        '
        Me.dtpxinNCden.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpxinNCden.Location = New System.Drawing.Point(319, 248)
        Me.dtpxinNCden.Name = "dtpxinNCden"
        Me.dtpxinNCden.Size = New System.Drawing.Size(90, 20)
        Me.dtpxinNCden.TabIndex = 17
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label53.Location = New System.Drawing.Point(316, 232)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 13)
        Me.Label53.TabIndex = 590
        Me.Label53.Text = "Xin NC đến"
        '
        'dtpxinNCTu
        '
        Me.dtpxinNCTu.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpxinNCTu.Location = New System.Drawing.Point(220, 248)
        Me.dtpxinNCTu.Name = "dtpxinNCTu"
        Me.dtpxinNCTu.Size = New System.Drawing.Size(90, 20)
        Me.dtpxinNCTu.TabIndex = 16
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label52.Location = New System.Drawing.Point(217, 232)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 13)
        Me.Label52.TabIndex = 588
        Me.Label52.Text = "Xin NC từ"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label47.Location = New System.Drawing.Point(128, 230)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(71, 13)
        Me.Label47.TabIndex = 586
        Me.Label47.Text = "Loại hộ chiếu"
        '
        'cboLoaihochieu
        '
        Me.cboLoaihochieu.FormattingEnabled = True
        Me.cboLoaihochieu.Items.AddRange(New Object() {"Phổ thông"})
        Me.cboLoaihochieu.Location = New System.Drawing.Point(131, 248)
        Me.cboLoaihochieu.Name = "cboLoaihochieu"
        Me.cboLoaihochieu.Size = New System.Drawing.Size(83, 21)
        Me.cboLoaihochieu.TabIndex = 15
        Me.cboLoaihochieu.Text = "Phổ thông"
        '
        'txtsohochieu
        '
        Me.txtsohochieu.Location = New System.Drawing.Point(10, 248)
        Me.txtsohochieu.Name = "txtsohochieu"
        Me.txtsohochieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsohochieu.Size = New System.Drawing.Size(115, 20)
        Me.txtsohochieu.TabIndex = 14
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label46.Location = New System.Drawing.Point(7, 232)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 13)
        Me.Label46.TabIndex = 584
        Me.Label46.Text = "Số hộ chiếu"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(244, 208)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox17.Size = New System.Drawing.Size(123, 20)
        Me.TextBox17.TabIndex = 13
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label45.Location = New System.Drawing.Point(152, 190)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 13)
        Me.Label45.TabIndex = 581
        Me.Label45.Text = "Quốc tịch hiện nay"
        '
        'cboquoctichhiennay
        '
        Me.cboquoctichhiennay.FormattingEnabled = True
        Me.cboquoctichhiennay.Location = New System.Drawing.Point(155, 208)
        Me.cboquoctichhiennay.Name = "cboquoctichhiennay"
        Me.cboquoctichhiennay.Size = New System.Drawing.Size(83, 21)
        Me.cboquoctichhiennay.TabIndex = 12
        '
        'txtnoisinh
        '
        Me.txtnoisinh.Location = New System.Drawing.Point(10, 208)
        Me.txtnoisinh.Name = "txtnoisinh"
        Me.txtnoisinh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnoisinh.Size = New System.Drawing.Size(139, 20)
        Me.txtnoisinh.TabIndex = 11
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label44.Location = New System.Drawing.Point(7, 192)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(45, 13)
        Me.Label44.TabIndex = 579
        Me.Label44.Text = "Nơi sinh"
        '
        'cbonguoi
        '
        Me.cbonguoi.FormattingEnabled = True
        Me.cbonguoi.Items.AddRange(New Object() {"NƯỚC NGOÀI"})
        Me.cbonguoi.Location = New System.Drawing.Point(244, 162)
        Me.cbonguoi.Name = "cbonguoi"
        Me.cbonguoi.Size = New System.Drawing.Size(121, 21)
        Me.cbonguoi.TabIndex = 10
        Me.cbonguoi.Text = "NƯỚC NGOÀI"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label43.Location = New System.Drawing.Point(242, 146)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 13)
        Me.Label43.TabIndex = 576
        Me.Label43.Text = "Người"
        '
        'txtdungden
        '
        Me.txtdungden.Location = New System.Drawing.Point(155, 162)
        Me.txtdungden.Name = "txtdungden"
        Me.txtdungden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdungden.Size = New System.Drawing.Size(83, 20)
        Me.txtdungden.TabIndex = 9
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label42.Location = New System.Drawing.Point(152, 146)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 13)
        Me.Label42.TabIndex = 574
        Me.Label42.Text = "Đúng đến"
        '
        'txtngaysinh
        '
        Me.txtngaysinh.Location = New System.Drawing.Point(66, 162)
        Me.txtngaysinh.Name = "txtngaysinh"
        Me.txtngaysinh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtngaysinh.Size = New System.Drawing.Size(83, 20)
        Me.txtngaysinh.TabIndex = 8
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label41.Location = New System.Drawing.Point(63, 146)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 13)
        Me.Label41.TabIndex = 572
        Me.Label41.Text = "Ngày sinh"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label40.Location = New System.Drawing.Point(7, 144)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 13)
        Me.Label40.TabIndex = 570
        Me.Label40.Text = "Giới tính"
        '
        'cbogioitinh
        '
        Me.cbogioitinh.FormattingEnabled = True
        Me.cbogioitinh.Items.AddRange(New Object() {"Nam", "Nữ"})
        Me.cbogioitinh.Location = New System.Drawing.Point(10, 162)
        Me.cbogioitinh.Name = "cbogioitinh"
        Me.cbogioitinh.Size = New System.Drawing.Size(51, 21)
        Me.cbogioitinh.TabIndex = 7
        Me.cbogioitinh.Text = "Nam"
        '
        'txthovatenkhac
        '
        Me.txthovatenkhac.Location = New System.Drawing.Point(222, 117)
        Me.txthovatenkhac.Name = "txthovatenkhac"
        Me.txthovatenkhac.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthovatenkhac.Size = New System.Drawing.Size(145, 20)
        Me.txthovatenkhac.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label33.Location = New System.Drawing.Point(219, 101)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 13)
        Me.Label33.TabIndex = 568
        Me.Label33.Text = "Họ tên khác"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Location = New System.Drawing.Point(7, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 566
        Me.Label11.Text = "Họ và Tên"
        '
        'cbohovaten
        '
        Me.cbohovaten.FormattingEnabled = True
        Me.cbohovaten.Location = New System.Drawing.Point(10, 117)
        Me.cbohovaten.Name = "cbohovaten"
        Me.cbohovaten.Size = New System.Drawing.Size(206, 21)
        Me.cbohovaten.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label31.Location = New System.Drawing.Point(108, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 13)
        Me.Label31.TabIndex = 564
        Me.Label31.Text = "Nơi nhận thị thực"
        '
        'cboNoinhanthithuc
        '
        Me.cboNoinhanthithuc.FormattingEnabled = True
        Me.cboNoinhanthithuc.Location = New System.Drawing.Point(111, 72)
        Me.cboNoinhanthithuc.Name = "cboNoinhanthithuc"
        Me.cboNoinhanthithuc.Size = New System.Drawing.Size(256, 21)
        Me.cboNoinhanthithuc.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label27.Location = New System.Drawing.Point(5, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 13)
        Me.Label27.TabIndex = 562
        Me.Label27.Text = "Giá trị thị thực"
        '
        'cboGiatrithithuc
        '
        Me.cboGiatrithithuc.FormattingEnabled = True
        Me.cboGiatrithithuc.Items.AddRange(New Object() {"MỘT", "NHIỀU"})
        Me.cboGiatrithithuc.Location = New System.Drawing.Point(8, 72)
        Me.cboGiatrithithuc.Name = "cboGiatrithithuc"
        Me.cboGiatrithithuc.Size = New System.Drawing.Size(97, 21)
        Me.cboGiatrithithuc.TabIndex = 3
        Me.cboGiatrithithuc.Text = "MỘT"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label26.Location = New System.Drawing.Point(289, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 13)
        Me.Label26.TabIndex = 560
        Me.Label26.Text = "Đơn vị gữi khách"
        '
        'cbodonviguikhach
        '
        Me.cbodonviguikhach.FormattingEnabled = True
        Me.cbodonviguikhach.Location = New System.Drawing.Point(295, 26)
        Me.cbodonviguikhach.Name = "cbodonviguikhach"
        Me.cbodonviguikhach.Size = New System.Drawing.Size(73, 21)
        Me.cbodonviguikhach.TabIndex = 2
        Me.cbodonviguikhach.Text = "202"
        '
        'cmdOkVisa
        '
        Me.cmdOkVisa.Location = New System.Drawing.Point(668, 333)
        Me.cmdOkVisa.Name = "cmdOkVisa"
        Me.cmdOkVisa.Size = New System.Drawing.Size(71, 23)
        Me.cmdOkVisa.TabIndex = 23
        Me.cmdOkVisa.Text = "Ok"
        Me.cmdOkVisa.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtVisa_ghichu)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtVisa_Ngaycap)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtVisa_Hochieu)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtVisa_MotNhieulan)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txtVisa_denngay)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtVisa_Cogiatritungay)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtVisa_Kyhieu)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtVisa_So)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 272)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(643, 89)
        Me.GroupBox2.TabIndex = 557
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VISA"
        '
        'txtVisa_ghichu
        '
        Me.txtVisa_ghichu.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_ghichu.Location = New System.Drawing.Point(293, 64)
        Me.txtVisa_ghichu.Name = "txtVisa_ghichu"
        Me.txtVisa_ghichu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_ghichu.Size = New System.Drawing.Size(345, 20)
        Me.txtVisa_ghichu.TabIndex = 15
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label22.Location = New System.Drawing.Point(202, 68)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Ghi chú (Annov.):"
        '
        'txtVisa_Ngaycap
        '
        Me.txtVisa_Ngaycap.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_Ngaycap.Location = New System.Drawing.Point(91, 64)
        Me.txtVisa_Ngaycap.Name = "txtVisa_Ngaycap"
        Me.txtVisa_Ngaycap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_Ngaycap.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_Ngaycap.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label21.Location = New System.Drawing.Point(2, 68)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Ngày cấp VISA :"
        '
        'txtVisa_Hochieu
        '
        Me.txtVisa_Hochieu.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_Hochieu.Location = New System.Drawing.Point(293, 38)
        Me.txtVisa_Hochieu.Name = "txtVisa_Hochieu"
        Me.txtVisa_Hochieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_Hochieu.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_Hochieu.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label20.Location = New System.Drawing.Point(190, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Hộ chiếu (Passport): "
        '
        'txtVisa_MotNhieulan
        '
        Me.txtVisa_MotNhieulan.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_MotNhieulan.Location = New System.Drawing.Point(91, 38)
        Me.txtVisa_MotNhieulan.Name = "txtVisa_MotNhieulan"
        Me.txtVisa_MotNhieulan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_MotNhieulan.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_MotNhieulan.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label19.Location = New System.Drawing.Point(7, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Một/Nhiều lần :"
        '
        'txtVisa_denngay
        '
        Me.txtVisa_denngay.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_denngay.Location = New System.Drawing.Point(540, 38)
        Me.txtVisa_denngay.Name = "txtVisa_denngay"
        Me.txtVisa_denngay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_denngay.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_denngay.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label18.Location = New System.Drawing.Point(456, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Đến ngày (until):"
        '
        'txtVisa_Cogiatritungay
        '
        Me.txtVisa_Cogiatritungay.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_Cogiatritungay.Location = New System.Drawing.Point(540, 12)
        Me.txtVisa_Cogiatritungay.Name = "txtVisa_Cogiatritungay"
        Me.txtVisa_Cogiatritungay.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class

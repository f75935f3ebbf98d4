Partial Class frmLogistics
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogistics))
        '
        'Label36
        '
        Me.Label36.Size = New System.Drawing.Size(65, 13)
        Me.Label36.TabIndex = 250
        Me.Label36.Text = "Total Debit :"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txtSFileName)
        Me.TabPage6.Controls.Add(Me.ButtonX2)
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage6.Controls.Add(Me.dgdThemhinh)
        Me.TabPage6.Controls.Add(Me.cmdOKHinh)
        Me.TabPage6.Controls.Add(Me.cmdCancelHinh)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage6.TabIndex = 18
        Me.TabPage6.Text = "Images"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'txtSFileName
        '
        Me.txtSFileName.Location = New System.Drawing.Point(307, 166)
        Me.txtSFileName.Name = "txtSFileName"
        Me.txtSFileName.Size = New System.Drawing.Size(359, 20)
        Me.txtSFileName.TabIndex = 287
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX2.Location = New System.Drawing.Point(240, 164)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX2.TabIndex = 286
        Me.ButtonX2.Text = "Upload"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.47914!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.949738!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.57112!))
        Me.TableLayoutPanel1.Controls.Add(Me.cboduongdan, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 126)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1038, 32)
        Me.TableLayoutPanel1.TabIndex = 284
        '
        'cboduongdan
        '
        Me.cboduongdan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboduongdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboduongdan.FormattingEnabled = True
        Me.cboduongdan.Location = New System.Drawing.Point(92, 3)
        Me.cboduongdan.Name = "cboduongdan"
        Me.cboduongdan.Size = New System.Drawing.Size(428, 24)
        Me.cboduongdan.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(3, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 13)
        Me.Label33.TabIndex = 38
        Me.Label33.Text = "Đường dẫn :"
        '
        'dgdThemhinh
        '
        Me.dgdThemhinh.AllowUserToAddRows = False
        Me.dgdThemhinh.AllowUserToDeleteRows = False
        Me.dgdThemhinh.AllowUserToOrderColumns = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgdThemhinh.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.dgdThemhinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdThemhinh.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dgdThemhinh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdThemhinh.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hinhID, Me.blob_idHinh, Me.path})
        Me.dgdThemhinh.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdThemhinh.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgdThemhinh.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdThemhinh.Location = New System.Drawing.Point(6, 6)
        Me.dgdThemhinh.Name = "dgdThemhinh"
        Me.dgdThemhinh.Size = New System.Drawing.Size(1050, 114)
        Me.dgdThemhinh.TabIndex = 285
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
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Navy
        Me.blob_idHinh.DefaultCellStyle = DataGridViewCellStyle25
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
        '
        'cmdOKHinh
        '
        Me.cmdOKHinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOKHinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKHinh.ForeColor = System.Drawing.Color.Navy
        Me.cmdOKHinh.Location = New System.Drawing.Point(100, 164)
        Me.cmdOKHinh.Name = "cmdOKHinh"
        Me.cmdOKHinh.Size = New System.Drawing.Size(64, 22)
        Me.cmdOKHinh.TabIndex = 282
        Me.cmdOKHinh.Text = "&Đồng ý"
        '
        'cmdCancelHinh
        '
        Me.cmdCancelHinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancelHinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelHinh.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancelHinh.Location = New System.Drawing.Point(170, 164)
        Me.cmdCancelHinh.Name = "cmdCancelHinh"
        Me.cmdCancelHinh.Size = New System.Drawing.Size(64, 22)
        Me.cmdCancelHinh.TabIndex = 283
        Me.cmdCancelHinh.Text = "&Hủy bỏ"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.PICHinh)
        Me.TabPage7.Controls.Add(Me.dgdHinh)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage7.TabIndex = 19
        Me.TabPage7.Text = "View"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PICHinh
        '
        Me.PICHinh.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PICHinh.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PICHinh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PICHinh.InitialImage = Nothing
        Me.PICHinh.Location = New System.Drawing.Point(378, 18)
        Me.PICHinh.Name = "PICHinh"
        Me.PICHinh.Size = New System.Drawing.Size(797, 339)
        Me.PICHinh.TabIndex = 31
        Me.PICHinh.TabStop = False
        '
        'dgdHinh
        '
        Me.dgdHinh.AllowUserToAddRows = False
        Me.dgdHinh.AllowUserToDeleteRows = False
        Me.dgdHinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdHinh.BackgroundColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHinh.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgdHinh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdHinh.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgdHinh.Location = New System.Drawing.Point(11, 21)
        Me.dgdHinh.Name = "dgdHinh"
        Me.dgdHinh.Size = New System.Drawing.Size(361, 339)
        Me.dgdHinh.TabIndex = 32
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.txtNVphutrachGoods)
        Me.TabPage8.Controls.Add(Me.Label37)
        Me.TabPage8.Controls.Add(Me.txtkhoXuatGoods)
        Me.TabPage8.Controls.Add(Me.Label40)
        Me.TabPage8.Controls.Add(Me.Label41)
        Me.TabPage8.Controls.Add(Me.txtNuocsanxuatGoods)
        Me.TabPage8.Controls.Add(Me.Label42)
        Me.TabPage8.Controls.Add(Me.txtngayXuatGoods)
        Me.TabPage8.Controls.Add(Me.txtNgaynhapkhoGoods)
        Me.TabPage8.Controls.Add(Me.chkdaxuatGoods)
        Me.TabPage8.Controls.Add(Me.txthansudunggoods)
        Me.TabPage8.Controls.Add(Me.Label43)
        Me.TabPage8.Controls.Add(Me.Button19)
        Me.TabPage8.Controls.Add(Me.Button20)
        Me.TabPage8.Controls.Add(Me.Label44)
        Me.TabPage8.Controls.Add(Me.txtCBMgoods)
        Me.TabPage8.Controls.Add(Me.Label45)
        Me.TabPage8.Controls.Add(Me.Label46)
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Controls.Add(Me.Label53)
        Me.TabPage8.Controls.Add(Me.txtunitpriceGoods)
        Me.TabPage8.Controls.Add(Me.Label61)
        Me.TabPage8.Controls.Add(Me.txtquantitygoods)
        Me.TabPage8.Controls.Add(Me.txtkhonhapGoods)
        Me.TabPage8.Controls.Add(Me.txtcurGoods)
        Me.TabPage8.Controls.Add(Me.cbocusgoods)
        Me.TabPage8.Controls.Add(Me.txtngaysanxuat)
        Me.TabPage8.Controls.Add(Me.txtunitGoods)
        Me.TabPage8.Controls.Add(Me.cboitemGoods)
        Me.TabPage8.Controls.Add(Me.Label62)
        Me.TabPage8.Controls.Add(Me.Label64)
        Me.TabPage8.Controls.Add(Me.Label65)
        Me.TabPage8.Controls.Add(Me.txtGWGoods)
        Me.TabPage8.Controls.Add(Me.Label68)
        Me.TabPage8.Controls.Add(Me.Label69)
        Me.TabPage8.Controls.Add(Me.txtdetailsGoods)
        Me.TabPage8.Controls.Add(Me.Label70)
        Me.TabPage8.Controls.Add(Me.Label71)
        Me.TabPage8.Controls.Add(Me.dgdGoodsGrid)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage8.TabIndex = 20
        Me.TabPage8.Text = "Goods (Option)"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'txtNVphutrachGoods
        '
        Me.txtNVphutrachGoods.Location = New System.Drawing.Point(970, 289)
        Me.txtNVphutrachGoods.Name = "txtNVphutrachGoods"
        Me.txtNVphutrachGoods.Size = New System.Drawing.Size(91, 20)
        Me.txtNVphutrachGoods.TabIndex = 578
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(956, 273)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(108, 13)
        Me.Label37.TabIndex = 579
        Me.Label37.Text = "(nhân viên phụ trách)"
        '
        'txtkhoXuatGoods
        '
        Me.txtkhoXuatGoods.Location = New System.Drawing.Point(380, 290)
        Me.txtkhoXuatGoods.Name = "txtkhoXuatGoods"
        Me.txtkhoXuatGoods.Size = New System.Drawing.Size(179, 20)
        Me.txtkhoXuatGoods.TabIndex = 576
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(379, 274)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 13)
        Me.Label40.TabIndex = 577
        Me.Label40.Text = "(Kho xuất)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(783, 271)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(74, 13)
        Me.Label41.TabIndex = 575
        Me.Label41.Text = "(Hạn sử dụng)"
        '
        'txtNuocsanxuatGoods
        '
        Me.txtNuocsanxuatGoods.Location = New System.Drawing.Point(565, 290)
        Me.txtNuocsanxuatGoods.Name = "txtNuocsanxuatGoods"
        Me.txtNuocsanxuatGoods.Size = New System.Drawing.Size(113, 20)
        Me.txtNuocsanxuatGoods.TabIndex = 549
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(562, 269)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 13)
        Me.Label42.TabIndex = 574
        Me.Label42.Text = "Made in...:"
        '
        'txtngayXuatGoods
        '
        Me.txtngayXuatGoods.Location = New System.Drawing.Point(288, 290)
        Me.txtngayXuatGoods.Name = "txtngayXuatGoods"
        Me.txtngayXuatGoods.Size = New System.Drawing.Size(86, 20)
        Me.txtngayXuatGoods.TabIndex = 555
        '
        'txtNgaynhapkhoGoods
        '
        Me.txtNgaynhapkhoGoods.Location = New System.Drawing.Point(14, 290)
        Me.txtNgaynhapkhoGoods.Name = "txtNgaynhapkhoGoods"
        Me.txtNgaynhapkhoGoods.Size = New System.Drawing.Size(83, 20)
        Me.txtNgaynhapkhoGoods.TabIndex = 554
        '
        'chkdaxuatGoods
        '
        Me.chkdaxuatGoods.AutoSize = True
        Me.chkdaxuatGoods.Location = New System.Drawing.Point(921, 295)
        Me.chkdaxuatGoods.Name = "chkdaxuatGoods"
        Me.chkdaxuatGoods.Size = New System.Drawing.Size(15, 14)
        Me.chkdaxuatGoods.TabIndex = 553
        Me.chkdaxuatGoods.UseVisualStyleBackColor = True
        '
        'txthansudunggoods
        '
        Me.txthansudunggoods.Location = New System.Drawing.Point(786, 290)
        Me.txthansudunggoods.Name = "txthansudunggoods"
        Me.txthansudunggoods.Size = New System.Drawing.Size(122, 20)
        Me.txthansudunggoods.TabIndex = 551
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(617, 224)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 13)
        Me.Label43.TabIndex = 573
        Me.Label43.Text = "Cur :"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(14, 325)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.TabIndex = 557
        Me.Button19.Text = "Cancel"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(95, 325)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.TabIndex = 558
        Me.Button20.Text = "Ok"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(950, 222)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 13)
        Me.Label44.TabIndex = 572
        Me.Label44.Text = "CBM"
        '
        'txtCBMgoods
        '
        Me.txtCBMgoods.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCBMgoods.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCBMgoods.Location = New System.Drawing.Point(949, 241)
        Me.txtCBMgoods.Name = "txtCBMgoods"
        Me.txtCBMgoods.Size = New System.Drawing.Size(40, 20)
        Me.txtCBMgoods.TabIndex = 548
        Me.txtCBMgoods.Text = "1"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(287, 274)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 13)
        Me.Label45.TabIndex = 571
        Me.Label45.Text = "Date (Ngày xuất)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(11, 274)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 13)
        Me.Label46.TabIndex = 570
        Me.Label46.Text = "(Ngày nhập kho)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(905, 273)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 13)
        Me.Label52.TabIndex = 569
        Me.Label52.Text = "Release"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(770, 221)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(59, 13)
        Me.Label53.TabIndex = 565
        Me.Label53.Text = "Unit Price :"
        '
        'txtunitpriceGoods
        '
        Me.txtunitpriceGoods.Location = New System.Drawing.Point(773, 240)
        Me.txtunitpriceGoods.Name = "txtunitpriceGoods"
        Me.txtunitpriceGoods.Size = New System.Drawing.Size(94, 20)
        Me.txtunitpriceGoods.TabIndex = 546
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(735, 222)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(26, 13)
        Me.Label61.TabIndex = 564
        Me.Label61.Text = "Qty."
        '
        'txtquantitygoods
        '
        Me.txtquantitygoods.Location = New System.Drawing.Point(737, 240)
        Me.txtquantitygoods.Name = "txtquantitygoods"
        Me.txtquantitygoods.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitygoods.TabIndex = 545
        '
        'txtkhonhapGoods
        '
        Me.txtkhonhapGoods.Location = New System.Drawing.Point(103, 290)
        Me.txtkhonhapGoods.Name = "txtkhonhapGoods"
        Me.txtkhonhapGoods.Size = New System.Drawing.Size(179, 20)
        Me.txtkhonhapGoods.TabIndex = 556
        '
        'txtcurGoods
        '
        Me.txtcurGoods.BackColor = System.Drawing.Color.AliceBlue
        Me.txtcurGoods.Location = New System.Drawing.Point(620, 240)
        Me.txtcurGoods.Name = "txtcurGoods"
        Me.txtcurGoods.Size = New System.Drawing.Size(46, 20)
        Me.txtcurGoods.TabIndex = 552
        '
        'cbocusgoods
        '
        Me.cbocusgoods.DropDownWidth = 400
        Me.cbocusgoods.FormattingEnabled = True
        Me.cbocusgoods.Location = New System.Drawing.Point(14, 241)
        Me.cbocusgoods.Name = "cbocusgoods"
        Me.cbocusgoods.Size = New System.Drawing.Size(137, 21)
        Me.cbocusgoods.TabIndex = 541
        '
        'txtngaysanxuat
        '
        Me.txtngaysanxuat.BackColor = System.Drawing.Color.AliceBlue
        Me.txtngaysanxuat.Location = New System.Drawing.Point(684, 290)
        Me.txtngaysanxuat.Name = "txtngaysanxuat"
        Me.txtngaysanxuat.Size = New System.Drawing.Size(96, 20)
        Me.txtngaysanxuat.TabIndex = 550
        '
        'txtunitGoods
        '
        Me.txtunitGoods.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitGoods.Location = New System.Drawing.Point(673, 240)
        Me.txtunitGoods.Name = "txtunitGoods"
        Me.txtunitGoods.Size = New System.Drawing.Size(58, 20)
        Me.txtunitGoods.TabIndex = 544
        '
        'cboitemGoods
        '
        Me.cboitemGoods.DropDownWidth = 300
        Me.cboitemGoods.FormattingEnabled = True
        Me.cboitemGoods.Location = New System.Drawing.Point(155, 240)
        Me.cboitemGoods.Name = "cboitemGoods"
        Me.cboitemGoods.Size = New System.Drawing.Size(185, 21)
        Me.cboitemGoods.TabIndex = 542
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(102, 274)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 13)
        Me.Label62.TabIndex = 568
        Me.Label62.Text = "(Kho nhập)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(682, 271)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(81, 13)
        Me.Label64.TabIndex = 567
        Me.Label64.Text = "Date (Sản xuất)"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(870, 221)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(32, 13)
        Me.Label65.TabIndex = 566
        Me.Label65.Text = "GW :"
        '
        'txtGWGoods
        '
        Me.txtGWGoods.Location = New System.Drawing.Point(873, 240)
        Me.txtGWGoods.Name = "txtGWGoods"
        Me.txtGWGoods.Size = New System.Drawing.Size(70, 20)
        Me.txtGWGoods.TabIndex = 547
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(670, 221)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(26, 13)
        Me.Label68.TabIndex = 563
        Me.Label68.Text = "Unit"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(346, 221)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(39, 13)
        Me.Label69.TabIndex = 562
        Me.Label69.Text = "Details"
        '
        'txtdetailsGoods
        '
        Me.txtdetailsGoods.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdetailsGoods.Location = New System.Drawing.Point(345, 240)
        Me.txtdetailsGoods.Name = "txtdetailsGoods"
        Me.txtdetailsGoods.Size = New System.Drawing.Size(261, 20)
        Me.txtdetailsGoods.TabIndex = 543
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(152, 221)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(35, 13)
        Me.Label70.TabIndex = 561
        Me.Label70.Text = "Items."
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(14, 221)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(28, 13)
        Me.Label71.TabIndex = 560
        Me.Label71.Text = "Cus."
        '
        'dgdGoodsGrid
        '
        Me.dgdGoodsGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdGoodsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdGoodsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idgoods, Me.customeridgoods, Me.itemsGoods, Me.detailsGoods, Me.unitGoods, Me.curGoods, Me.quantityGoods, Me.unitpriceGoods, Me.gwgoods, Me.cbmgoods, Me.NgaynhapkhoGoods, Me.khonhapGoods, Me.ngayXuatGoods, Me.khoXuatGoods, Me.NuocsanxuatGoods, Me.ngaysanxuat, Me.hansudunggoods, Me.daxuatGoods, Me.NVphutrachGoods})
        Me.dgdGoodsGrid.ContextMenuStrip = Me.ContextMenuStrip7
        Me.dgdGoodsGrid.Location = New System.Drawing.Point(6, 15)
        Me.dgdGoodsGrid.Name = "dgdGoodsGrid"
        Me.dgdGoodsGrid.Size = New System.Drawing.Size(1055, 187)
        Me.dgdGoodsGrid.TabIndex = 559
        '
        'idgoods
        '
        Me.idgoods.HeaderText = "idgoods"
        Me.idgoods.Name = "idgoods"
        Me.idgoods.Visible = False
        '
        'customeridgoods
        '
        Me.customeridgoods.HeaderText = "customerid"
        Me.customeridgoods.Name = "customeridgoods"
        Me.customeridgoods.Visible = False
        '
        'itemsGoods
        '
        Me.itemsGoods.HeaderText = "Items"
        Me.itemsGoods.Name = "itemsGoods"
        '
        'detailsGoods
        '
        Me.detailsGoods.HeaderText = "Details"
        Me.detailsGoods.Name = "detailsGoods"
        '
        'unitGoods
        '
        Me.unitGoods.HeaderText = "Unit"
        Me.unitGoods.Name = "unitGoods"
        '
        'curGoods
        '
        Me.curGoods.HeaderText = "Cur."
        Me.curGoods.Name = "curGoods"
        '
        'quantityGoods
        '
        Me.quantityGoods.HeaderText = "Quantity"
        Me.quantityGoods.Name = "quantityGoods"
        '
        'unitpriceGoods
        '
        Me.unitpriceGoods.HeaderText = "Unit Price"
        Me.unitpriceGoods.Name = "unitpriceGoods"
        '
        'gwgoods
        '
        Me.gwgoods.HeaderText = "G.Weight"
        Me.gwgoods.Name = "gwgoods"
        '
        'cbmgoods
        '
        Me.cbmgoods.HeaderText = "CBM"
        Me.cbmgoods.Name = "cbmgoods"
        '
        'NgaynhapkhoGoods
        '
        Me.NgaynhapkhoGoods.HeaderText = "Ngày nhập kho"
        Me.NgaynhapkhoGoods.Name = "NgaynhapkhoGoods"
        '
        'khonhapGoods
        '
        Me.khonhapGoods.HeaderText = "(Kho nhập)"
        Me.khonhapGoods.Name = "khonhapGoods"
        '
        'ngayXuatGoods
        '
        Me.ngayXuatGoods.HeaderText = "(Ngày xuất)"
        Me.ngayXuatGoods.Name = "ngayXuatGoods"
        '
        'khoXuatGoods
        '
        Me.khoXuatGoods.HeaderText = "(Kho xuất)"
        Me.khoXuatGoods.Name = "khoXuatGoods"
        '
        'NuocsanxuatGoods
        '
        Me.NuocsanxuatGoods.HeaderText = "(Nước sản xuất)"
        Me.NuocsanxuatGoods.Name = "NuocsanxuatGoods"
        '
        'ngaysanxuat
        '
        Me.ngaysanxuat.HeaderText = "(Ngày sản xuất)"
        Me.ngaysanxuat.Name = "ngaysanxuat"
        '
        'hansudunggoods
        '
        Me.hansudunggoods.HeaderText = "(Hạn sử dụng)"
        Me.hansudunggoods.Name = "hansudunggoods"
        '
        'daxuatGoods
        '
        Me.daxuatGoods.HeaderText = "Release"
        Me.daxuatGoods.Name = "daxuatGoods"
        '
        'NVphutrachGoods
        '
        Me.NVphutrachGoods.HeaderText = "(Nhân viên phụ trách)"
        Me.NVphutrachGoods.Name = "NVphutrachGoods"
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem4, Me.EditToolStripMenuItem6, Me.DeleteToolStripMenuItem5})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip7"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem4
        '
        Me.AddToolStripMenuItem4.Name = "AddToolStripMenuItem4"
        Me.AddToolStripMenuItem4.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem4.Text = "Add"
        '
        'EditToolStripMenuItem6
        '
        Me.EditToolStripMenuItem6.Name = "EditToolStripMenuItem6"
        Me.EditToolStripMenuItem6.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem6.Text = "Edit"
        '
        'DeleteToolStripMenuItem5
        '
        Me.DeleteToolStripMenuItem5.Name = "DeleteToolStripMenuItem5"
        Me.DeleteToolStripMenuItem5.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem5.Text = "Delete"
        '
        'txtMBLMAWB
        '
        Me.txtMBLMAWB.Location = New System.Drawing.Point(91, 188)
        Me.txtMBLMAWB.Name = "txtMBLMAWB"
        Me.txtMBLMAWB.Size = New System.Drawing.Size(119, 20)
        Me.txtMBLMAWB.TabIndex = 351
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(15, 191)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 356
        Me.Label2.Text = "HBL/MAWB :"
        '
        'chkair
        '
        Me.chkair.AutoSize = True
        Me.chkair.Location = New System.Drawing.Point(505, 198)
        Me.chkair.Name = "chkair"
        Me.chkair.Size = New System.Drawing.Size(37, 17)
        Me.chkair.TabIndex = 365
        Me.chkair.TabStop = True
        Me.chkair.Text = "Air"
        Me.chkair.UseVisualStyleBackColor = True
        Me.chkair.Visible = False
        '
        'chkfcl
        '
        Me.chkfcl.AutoSize = True
        Me.chkfcl.Location = New System.Drawing.Point(446, 181)
        Me.chkfcl.Name = "chkfcl"
        Me.chkfcl.Size = New System.Drawing.Size(44, 17)
        Me.chkfcl.TabIndex = 362
        Me.chkfcl.TabStop = True
        Me.chkfcl.Text = "FCL"
        Me.chkfcl.UseVisualStyleBackColor = True
        Me.chkfcl.Visible = False
        '
        'chkconsol
        '
        Me.chkconsol.AutoSize = True
        Me.chkconsol.Location = New System.Drawing.Point(446, 197)
        Me.chkconsol.Name = "chkconsol"
        Me.chkconsol.Size = New System.Drawing.Size(57, 17)
        Me.chkconsol.TabIndex = 364
        Me.chkconsol.TabStop = True
        Me.chkconsol.Text = "Consol"
        Me.chkconsol.UseVisualStyleBackColor = True
        Me.chkconsol.Visible = False
        '
        'chklcl
        '
        Me.chklcl.AutoSize = True
        Me.chklcl.Location = New System.Drawing.Point(504, 181)
        Me.chklcl.Name = "chklcl"
        Me.chklcl.Size = New System.Drawing.Size(44, 17)
        Me.chklcl.TabIndex = 363
        Me.chklcl.TabStop = True
        Me.chklcl.Text = "LCL"
        Me.chklcl.UseVisualStyleBackColor = True
        Me.chklcl.Visible = False
        '
        'txtHBLHAWB
        '
        Me.txtHBLHAWB.FormattingEnabled = True
        Me.txtHBLHAWB.Location = New System.Drawing.Point(298, 188)
        Me.txtHBLHAWB.Name = "txtHBLHAWB"
        Me.txtHBLHAWB.Size = New System.Drawing.Size(132, 21)
        Me.txtHBLHAWB.TabIndex = 360
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Red
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(611, 186)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(59, 23)
        Me.cmdCancel.TabIndex = 354
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label54.Location = New System.Drawing.Point(244, 192)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(46, 13)
        Me.Label54.TabIndex = 357
        Me.Label54.Text = "HAWB :"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Red
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(551, 186)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(53, 23)
        Me.cmdOK.TabIndex = 353
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Red
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(678, 186)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(59, 23)
        Me.Button18.TabIndex = 366
        Me.Button18.Text = "Exit"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'cboduongdan1
        '
        Me.cboduongdan1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboduongdan1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboduongdan1.FormattingEnabled = True
        Me.cboduongdan1.Location = New System.Drawing.Point(92, 3)
        Me.cboduongdan1.Name = "cboduongdan1"
        Me.cboduongdan1.Size = New System.Drawing.Size(1, 24)
        Me.cboduongdan1.TabIndex = 0
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(3, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(66, 13)
        Me.Label125.TabIndex = 38
        Me.Label125.Text = "Đường dẫn :"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 5
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.47914!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.949738!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.57112!))
        Me.TableLayoutPanel7.Controls.Add(Me.cboduongdan1, 1, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX1.Location = New System.Drawing.Point(240, 164)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX1.TabIndex = 280
        Me.ButtonX1.Text = "Upload"
        '
        'txtSFileName1
        '
        Me.txtSFileName1.Location = New System.Drawing.Point(307, 166)
        Me.txtSFileName1.Name = "txtSFileName1"
        Me.txtSFileName1.Size = New System.Drawing.Size(359, 20)
        Me.txtSFileName1.TabIndex = 281
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "jpg"
        Me.OpenFileDialog1.Filter = "Image (.jpg)|*.jpg"
        Me.OpenFileDialog1.FileName = "*.jpg"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(668, 19)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(37, 13)
        Me.Label169.TabIndex = 584
        Me.Label169.Text = "Sum..."
        '
        'txtsumSelect
        '
        Me.txtsumSelect.BackColor = System.Drawing.Color.Khaki
        Me.txtsumSelect.Location = New System.Drawing.Point(707, 16)
        Me.txtsumSelect.Name = "txtsumSelect"
        Me.txtsumSelect.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect.TabIndex = 583
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(311, 19)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(37, 13)
        Me.Label165.TabIndex = 583
        Me.Label165.Text = "Sum..."
        '
        'txtsumSelect1
        '
        Me.txtsumSelect1.BackColor = System.Drawing.Color.MistyRose
        Me.txtsumSelect1.Location = New System.Drawing.Point(355, 15)
        Me.txtsumSelect1.Name = "txtsumSelect1"
        Me.txtsumSelect1.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect1.TabIndex = 582
        '
        'frmLogistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 642)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtMBLMAWB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtHBLHAWB)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.chkair)
        Me.Controls.Add(Me.chkfcl)
        Me.Controls.Add(Me.chkconsol)
        Me.Controls.Add(Me.chklcl)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogistics"
        Me.Text = "Logistics"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.dgdHBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Containers.ResumeLayout(False)
        Me.Containers.PerformLayout()
        CType(Me.dgdContainers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgdtheodoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgdThemhinh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.PICHinh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdHinh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.dgdGoodsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip7.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

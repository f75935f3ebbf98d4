Partial Class frmInbound
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Label79.Size = New System.Drawing.Size(56, 13)
        Label79.TabIndex = 360
        Label79.Text = "Package :"

        Label80.AutoSize = True
        Label80.Location = New System.Drawing.Point(249, 248)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(34, 13)
        Label80.TabIndex = 359
        Label80.Text = "Seal :"

        Label81.AutoSize = True
        Label81.Location = New System.Drawing.Point(8, 248)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(58, 13)
        Label81.TabIndex = 355
        Label81.Text = "Container :"

        Me.TabPage5.Controls.Add(Me.PICHinh)
        Me.TabPage5.Controls.Add(Me.dgdHinh)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(988, 379)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "View"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PICHinh
        '
        Me.PICHinh.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PICHinh.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PICHinh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PICHinh.InitialImage = Nothing
        Me.PICHinh.Location = New System.Drawing.Point(370, 14)
        Me.PICHinh.Name = "PICHinh"
        Me.PICHinh.Size = New System.Drawing.Size(623, 339)
        Me.PICHinh.TabIndex = 27
        Me.PICHinh.TabStop = False
        '
        'dgdHinh
        '
        Me.dgdHinh.AllowUserToAddRows = False
        Me.dgdHinh.AllowUserToDeleteRows = False
        Me.dgdHinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdHinh.BackgroundColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHinh.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdHinh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdHinh.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdHinh.Location = New System.Drawing.Point(3, 17)
        Me.dgdHinh.Name = "dgdHinh"
        Me.dgdHinh.Size = New System.Drawing.Size(361, 339)
        Me.dgdHinh.TabIndex = 28
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtSFileName)
        Me.TabPage4.Controls.Add(Me.ButtonX1)
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage4.Controls.Add(Me.dgdThemhinh)
        Me.TabPage4.Controls.Add(Me.cmdOKHinh)
        Me.TabPage4.Controls.Add(Me.cmdCancelHinh)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(988, 379)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Images"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtSFileName
        '
        Me.txtSFileName.Location = New System.Drawing.Point(309, 172)
        Me.txtSFileName.Name = "txtSFileName"
        Me.txtSFileName.Size = New System.Drawing.Size(359, 20)
        Me.txtSFileName.TabIndex = 271
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX1.Location = New System.Drawing.Point(242, 170)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX1.TabIndex = 270
        Me.ButtonX1.Text = "Upload"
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
        Me.TableLayoutPanel7.Controls.Add(Me.cboduongdan, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label125, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(7, 132)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(960, 32)
        Me.TableLayoutPanel7.TabIndex = 268
        '
        'cboduongdan
        '
        Me.cboduongdan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboduongdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboduongdan.FormattingEnabled = True
        Me.cboduongdan.Location = New System.Drawing.Point(92, 3)
        Me.cboduongdan.Name = "cboduongdan"
        Me.cboduongdan.Size = New System.Drawing.Size(386, 24)
        Me.cboduongdan.TabIndex = 0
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
        'dgdThemhinh
        '
        Me.dgdThemhinh.AllowUserToAddRows = False
        Me.dgdThemhinh.AllowUserToDeleteRows = False
        Me.dgdThemhinh.AllowUserToOrderColumns = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgdThemhinh.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdThemhinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdThemhinh.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgdThemhinh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdThemhinh.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hinhID, Me.blob_idHinh, Me.path})
        Me.dgdThemhinh.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdThemhinh.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgdThemhinh.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdThemhinh.Location = New System.Drawing.Point(3, 12)
        Me.dgdThemhinh.Name = "dgdThemhinh"
        Me.dgdThemhinh.Size = New System.Drawing.Size(972, 114)
        Me.dgdThemhinh.TabIndex = 269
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
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Navy
        Me.blob_idHinh.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.cmdOKHinh.Location = New System.Drawing.Point(97, 170)
        Me.cmdOKHinh.Name = "cmdOKHinh"
        Me.cmdOKHinh.Size = New System.Drawing.Size(64, 22)
        Me.cmdOKHinh.TabIndex = 266
        Me.cmdOKHinh.Text = "&Đồng ý"
        '
        'cmdCancelHinh
        '
        Me.cmdCancelHinh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancelHinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelHinh.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancelHinh.Location = New System.Drawing.Point(167, 170)
        Me.cmdCancelHinh.Name = "cmdCancelHinh"
        Me.cmdCancelHinh.Size = New System.Drawing.Size(64, 22)
        Me.cmdCancelHinh.TabIndex = 267
        Me.cmdCancelHinh.Text = "&Hủy bỏ"
        '
        'Containers
        '
        Me.Containers.Controls.Add(Me.Label82)
        Me.Containers.Controls.Add(Me.txthscode)
        Me.Containers.Controls.Add(Me.txtSaycontainer)
        Me.Containers.Controls.Add(Me.txtPackages)
        Me.Containers.Controls.Add(Me.txtCBM9)
        Me.Containers.Controls.Add(Me.txtCBM8)
        Me.Containers.Controls.Add(Me.txtsoKg9)
        Me.Containers.Controls.Add(Me.txtsoKg8)
        Me.Containers.Controls.Add(Me.txtsoKien9)
        Me.Containers.Controls.Add(Me.txtsoKien8)
        Me.Containers.Controls.Add(Me.txtSeal9)
        Me.Containers.Controls.Add(Me.txtSeal8)
        Me.Containers.Controls.Add(Me.txtType9)
        Me.Containers.Controls.Add(Me.txtType8)
        Me.Containers.Controls.Add(Me.txtContainerNo9)
        Me.Containers.Controls.Add(Me.txtContainerNo8)
        Me.Containers.Controls.Add(Me.txtCBM7)
        Me.Containers.Controls.Add(Me.txtCBM6)
        Me.Containers.Controls.Add(Me.txtCBM5)
        Me.Containers.Controls.Add(Me.txtCBM4)
        Me.Containers.Controls.Add(Me.txtCBM3)
        Me.Containers.Controls.Add(Me.txtCBM2)
        Me.Containers.Controls.Add(Me.txtsoKg7)
        Me.Containers.Controls.Add(Me.txtsoKg6)
        Me.Containers.Controls.Add(Me.txtsoKg5)
        Me.Containers.Controls.Add(Me.txtsoKg4)
        Me.Containers.Controls.Add(Me.txtsoKg3)
        Me.Containers.Controls.Add(Me.txtsoKg2)
        Me.Containers.Controls.Add(Me.txtsoKien7)
        Me.Containers.Controls.Add(Me.txtsoKien6)
        Me.Containers.Controls.Add(Me.txtsoKien5)
        Me.Containers.Controls.Add(Me.txtsoKien4)
        Me.Containers.Controls.Add(Me.txtsoKien3)
        Me.Containers.Controls.Add(Me.txtsoKien2)
        Me.Containers.Controls.Add(Me.txtSeal7)
        Me.Containers.Controls.Add(Me.txtSeal6)
        Me.Containers.Controls.Add(Me.txtSeal5)
        Me.Containers.Controls.Add(Me.txtSeal3)
        Me.Containers.Controls.Add(Me.txtSeal2)
        Me.Containers.Controls.Add(Me.txtType6)
        Me.Containers.Controls.Add(Me.txtType7)
        Me.Containers.Controls.Add(Me.txtContainerNo7)
        Me.Containers.Controls.Add(Me.txtContainerNo6)
        Me.Containers.Controls.Add(Me.txtType5)
        Me.Containers.Controls.Add(Me.txtContainerNo5)
        Me.Containers.Controls.Add(Me.txtSeal4)
        Me.Containers.Controls.Add(Me.txtType4)
        Me.Containers.Controls.Add(Me.txtContainerNo4)
        Me.Containers.Controls.Add(Me.txtType3)
        Me.Containers.Controls.Add(Me.txtContainerNo3)
        Me.Containers.Controls.Add(Me.txtType2)
        Me.Containers.Controls.Add(Me.txtContainerNo2)
        Me.Containers.Controls.Add(Me.txtCBM1)
        Me.Containers.Controls.Add(Me.txtsoKg1)
        Me.Containers.Controls.Add(Me.txtsoKien1)
        Me.Containers.Controls.Add(Me.txtSeal1)
        Me.Containers.Controls.Add(Me.txtType1)
        Me.Containers.Controls.Add(Me.txtContainerNo1)
        Me.Containers.Controls.Add(Me.txtDescription)
        Me.Containers.Controls.Add(Me.txtShippingMarks)
        Me.Containers.Controls.Add(Me.GroupBox14)
        Me.Containers.Controls.Add(Me.Label64)
        Me.Containers.Controls.Add(Me.Label54)
        Me.Containers.Controls.Add(Me.Label83)
        Me.Containers.Controls.Add(Me.Label26)
        Me.Containers.Controls.Add(Me.Label25)
        Me.Containers.Controls.Add(Me.Label24)
        Me.Containers.Controls.Add(Me.Label23)
        Me.Containers.Controls.Add(Me.Label22)
        Me.Containers.Controls.Add(Me.Label21)
        Me.Containers.Controls.Add(Me.Label20)
        Me.Containers.Controls.Add(Me.Label19)
        Me.Containers.Location = New System.Drawing.Point(4, 22)
        Me.Containers.Name = "Containers"
        Me.Containers.Padding = New System.Windows.Forms.Padding(3)
        Me.Containers.Size = New System.Drawing.Size(988, 379)
        Me.Containers.TabIndex = 1
        Me.Containers.Text = "Descriptions"
        Me.Containers.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label82.Location = New System.Drawing.Point(405, 62)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(56, 13)
        Me.Label82.TabIndex = 237
        Me.Label82.Text = "HS Code :"
        '
        'txthscode
        '
        Me.txthscode.Location = New System.Drawing.Point(404, 81)
        Me.txthscode.Name = "txthscode"
        Me.txthscode.Size = New System.Drawing.Size(80, 20)
        Me.txthscode.TabIndex = 236
        '
        'txtSaycontainer
        '
        Me.txtSaycontainer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaycontainer.Location = New System.Drawing.Point(400, 25)
        Me.txtSaycontainer.Multiline = True
        Me.txtSaycontainer.Name = "txtSaycontainer"
        Me.txtSaycontainer.Size = New System.Drawing.Size(546, 31)
        Me.txtSaycontainer.TabIndex = 1
        '
        'txtPackages
        '
        Me.txtPackages.Location = New System.Drawing.Point(401, 149)
        Me.txtPackages.Name = "txtPackages"
        Me.txtPackages.Size = New System.Drawing.Size(85, 20)
        Me.txtPackages.TabIndex = 7
        Me.txtPackages.Visible = False
        '
        'txtCBM9
        '
        Me.txtCBM9.Location = New System.Drawing.Point(645, 355)
        Me.txtCBM9.Name = "txtCBM9"
        Me.txtCBM9.Size = New System.Drawing.Size(57, 20)
        Me.txtCBM9.TabIndex = 58
        Me.txtCBM9.Visible = False
        '
        'txtCBM8
        '
        Me.txtCBM8.Location = New System.Drawing.Point(644, 331)
        Me.txtCBM8.Name = "txtCBM8"
        Me.txtCBM8.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM8.TabIndex = 52
        Me.txtCBM8.Visible = False
        '
        'txtsoKg9
        '
        Me.txtsoKg9.Location = New System.Drawing.Point(496, 356)
        Me.txtsoKg9.Name = "txtsoKg9"
        Me.txtsoKg9.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg9.TabIndex = 57
        Me.txtsoKg9.Visible = False
        '
        'txtsoKg8
        '
        Me.txtsoKg8.Location = New System.Drawing.Point(496, 331)
        Me.txtsoKg8.Name = "txtsoKg8"
        Me.txtsoKg8.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg8.TabIndex = 51
        Me.txtsoKg8.Visible = False
        '
        'txtsoKien9
        '
        Me.txtsoKien9.Location = New System.Drawing.Point(330, 354)
        Me.txtsoKien9.Name = "txtsoKien9"
        Me.txtsoKien9.Size = New System.Drawing.Size(64, 20)
        Me.txtsoKien9.TabIndex = 56
        Me.txtsoKien9.Visible = False
        '
        'txtsoKien8
        '
        Me.txtsoKien8.Location = New System.Drawing.Point(330, 330)
        Me.txtsoKien8.Name = "txtsoKien8"
        Me.txtsoKien8.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien8.TabIndex = 50
        Me.txtsoKien8.Visible = False
        '
        'txtSeal9
        '
        Me.txtSeal9.Location = New System.Drawing.Point(258, 353)
        Me.txtSeal9.Name = "txtSeal9"
        Me.txtSeal9.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal9.TabIndex = 55
        Me.txtSeal9.Visible = False
        '
        'txtSeal8
        '
        Me.txtSeal8.Location = New System.Drawing.Point(258, 330)
        Me.txtSeal8.Name = "txtSeal8"
        Me.txtSeal8.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal8.TabIndex = 49
        Me.txtSeal8.Visible = False
        '
        'txtType9
        '
        Me.txtType9.Location = New System.Drawing.Point(172, 354)
        Me.txtType9.Name = "txtType9"
        Me.txtType9.Size = New System.Drawing.Size(65, 20)
        Me.txtType9.TabIndex = 54
        Me.txtType9.Visible = False
        '
        'txtType8
        '
        Me.txtType8.Location = New System.Drawing.Point(172, 330)
        Me.txtType8.Name = "txtType8"
        Me.txtType8.Size = New System.Drawing.Size(65, 20)
        Me.txtType8.TabIndex = 48
        Me.txtType8.Visible = False
        '
        'txtContainerNo9
        '
        Me.txtContainerNo9.Location = New System.Drawing.Point(17, 354)
        Me.txtContainerNo9.Name = "txtContainerNo9"
        Me.txtContainerNo9.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo9.TabIndex = 53
        Me.txtContainerNo9.Visible = False
        '
        'txtContainerNo8
        '
        Me.txtContainerNo8.Location = New System.Drawing.Point(17, 330)
        Me.txtContainerNo8.Name = "txtContainerNo8"
        Me.txtContainerNo8.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo8.TabIndex = 47
        Me.txtContainerNo8.Visible = False
        '
        'txtCBM7
        '
        Me.txtCBM7.Location = New System.Drawing.Point(644, 305)
        Me.txtCBM7.Name = "txtCBM7"
        Me.txtCBM7.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM7.TabIndex = 46
        Me.txtCBM7.Visible = False
        '
        'txtCBM6
        '
        Me.txtCBM6.Location = New System.Drawing.Point(644, 279)
        Me.txtCBM6.Name = "txtCBM6"
        Me.txtCBM6.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM6.TabIndex = 40
        Me.txtCBM6.Visible = False
        '
        'txtCBM5
        '
        Me.txtCBM5.Location = New System.Drawing.Point(644, 253)
        Me.txtCBM5.Name = "txtCBM5"
        Me.txtCBM5.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM5.TabIndex = 34
        Me.txtCBM5.Visible = False
        '
        'txtCBM4
        '
        Me.txtCBM4.Location = New System.Drawing.Point(644, 228)
        Me.txtCBM4.Name = "txtCBM4"
        Me.txtCBM4.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM4.TabIndex = 28
        Me.txtCBM4.Visible = False
        '
        'txtCBM3
        '
        Me.txtCBM3.Location = New System.Drawing.Point(644, 202)
        Me.txtCBM3.Name = "txtCBM3"
        Me.txtCBM3.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM3.TabIndex = 22
        Me.txtCBM3.Visible = False
        '
        'txtCBM2
        '
        Me.txtCBM2.Location = New System.Drawing.Point(644, 176)
        Me.txtCBM2.Name = "txtCBM2"
        Me.txtCBM2.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM2.TabIndex = 16
        Me.txtCBM2.Visible = False
        '
        'txtsoKg7
        '
        Me.txtsoKg7.Location = New System.Drawing.Point(496, 305)
        Me.txtsoKg7.Name = "txtsoKg7"
        Me.txtsoKg7.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg7.TabIndex = 45
        Me.txtsoKg7.Visible = False
        '
        'txtsoKg6
        '
        Me.txtsoKg6.Location = New System.Drawing.Point(496, 279)
        Me.txtsoKg6.Name = "txtsoKg6"
        Me.txtsoKg6.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg6.TabIndex = 39
        Me.txtsoKg6.Visible = False
        '
        'txtsoKg5
        '
        Me.txtsoKg5.Location = New System.Drawing.Point(496, 253)
        Me.txtsoKg5.Name = "txtsoKg5"
        Me.txtsoKg5.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg5.TabIndex = 33
        Me.txtsoKg5.Visible = False
        '
        'txtsoKg4
        '
        Me.txtsoKg4.Location = New System.Drawing.Point(496, 227)
        Me.txtsoKg4.Name = "txtsoKg4"
        Me.txtsoKg4.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg4.TabIndex = 27
        Me.txtsoKg4.Visible = False
        '
        'txtsoKg3
        '
        Me.txtsoKg3.Location = New System.Drawing.Point(496, 202)
        Me.txtsoKg3.Name = "txtsoKg3"
        Me.txtsoKg3.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg3.TabIndex = 21
        Me.txtsoKg3.Visible = False
        '
        'txtsoKg2
        '
        Me.txtsoKg2.Location = New System.Drawing.Point(496, 176)
        Me.txtsoKg2.Name = "txtsoKg2"
        Me.txtsoKg2.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg2.TabIndex = 15
        Me.txtsoKg2.Visible = False
        '
        'txtsoKien7
        '
        Me.txtsoKien7.Location = New System.Drawing.Point(330, 304)
        Me.txtsoKien7.Name = "txtsoKien7"
        Me.txtsoKien7.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien7.TabIndex = 44
        Me.txtsoKien7.Visible = False
        '
        'txtsoKien6
        '
        Me.txtsoKien6.Location = New System.Drawing.Point(330, 278)
        Me.txtsoKien6.Name = "txtsoKien6"
        Me.txtsoKien6.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien6.TabIndex = 38
        Me.txtsoKien6.Visible = False
        '
        'txtsoKien5
        '
        Me.txtsoKien5.Location = New System.Drawing.Point(330, 252)
        Me.txtsoKien5.Name = "txtsoKien5"
        Me.txtsoKien5.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien5.TabIndex = 32
        Me.txtsoKien5.Visible = False
        '
        'txtsoKien4
        '
        Me.txtsoKien4.Location = New System.Drawing.Point(330, 226)
        Me.txtsoKien4.Name = "txtsoKien4"
        Me.txtsoKien4.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien4.TabIndex = 26
        Me.txtsoKien4.Visible = False
        '
        'txtsoKien3
        '
        Me.txtsoKien3.Location = New System.Drawing.Point(330, 201)
        Me.txtsoKien3.Name = "txtsoKien3"
        Me.txtsoKien3.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien3.TabIndex = 20
        Me.txtsoKien3.Visible = False
        '
        'txtsoKien2
        '
        Me.txtsoKien2.Location = New System.Drawing.Point(330, 175)
        Me.txtsoKien2.Name = "txtsoKien2"
        Me.txtsoKien2.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien2.TabIndex = 14
        Me.txtsoKien2.Visible = False
        '
        'txtSeal7
        '
        Me.txtSeal7.Location = New System.Drawing.Point(258, 304)
        Me.txtSeal7.Name = "txtSeal7"
        Me.txtSeal7.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal7.TabIndex = 43
        Me.txtSeal7.Visible = False
        '
        'txtSeal6
        '
        Me.txtSeal6.Location = New System.Drawing.Point(258, 278)
        Me.txtSeal6.Name = "txtSeal6"
        Me.txtSeal6.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal6.TabIndex = 37
        Me.txtSeal6.Visible = False
        '
        'txtSeal5
        '
        Me.txtSeal5.Location = New System.Drawing.Point(258, 252)
        Me.txtSeal5.Name = "txtSeal5"
        Me.txtSeal5.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal5.TabIndex = 31
        Me.txtSeal5.Visible = False
        '
        'txtSeal3
        '
        Me.txtSeal3.Location = New System.Drawing.Point(258, 201)
        Me.txtSeal3.Name = "txtSeal3"
        Me.txtSeal3.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal3.TabIndex = 19
        Me.txtSeal3.Visible = False
        '
        'txtSeal2
        '
        Me.txtSeal2.Location = New System.Drawing.Point(258, 175)
        Me.txtSeal2.Name = "txtSeal2"
        Me.txtSeal2.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal2.TabIndex = 13
        Me.txtSeal2.Visible = False
        '
        'txtType6
        '
        Me.txtType6.Location = New System.Drawing.Point(172, 278)
        Me.txtType6.Name = "txtType6"
        Me.txtType6.Size = New System.Drawing.Size(65, 20)
        Me.txtType6.TabIndex = 36
        Me.txtType6.Visible = False
        '
        'txtType7
        '
        Me.txtType7.Location = New System.Drawing.Point(172, 304)
        Me.txtType7.Name = "txtType7"
        Me.txtType7.Size = New System.Drawing.Size(65, 20)
        Me.txtType7.TabIndex = 42
        Me.txtType7.Visible = False
        '
        'txtContainerNo7
        '
        Me.txtContainerNo7.Location = New System.Drawing.Point(17, 304)
        Me.txtContainerNo7.Name = "txtContainerNo7"
        Me.txtContainerNo7.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo7.TabIndex = 41
        Me.txtContainerNo7.Visible = False
        '
        'txtContainerNo6
        '
        Me.txtContainerNo6.Location = New System.Drawing.Point(17, 278)
        Me.txtContainerNo6.Name = "txtContainerNo6"
        Me.txtContainerNo6.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo6.TabIndex = 35
        Me.txtContainerNo6.Visible = False
        '
        'txtType5
        '
        Me.txtType5.Location = New System.Drawing.Point(172, 252)
        Me.txtType5.Name = "txtType5"
        Me.txtType5.Size = New System.Drawing.Size(65, 20)
        Me.txtType5.TabIndex = 30
        Me.txtType5.Visible = False
        '
        'txtContainerNo5
        '
        Me.txtContainerNo5.Location = New System.Drawing.Point(17, 252)
        Me.txtContainerNo5.Name = "txtContainerNo5"
        Me.txtContainerNo5.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo5.TabIndex = 29
        Me.txtContainerNo5.Visible = False
        '
        'txtSeal4
        '
        Me.txtSeal4.Location = New System.Drawing.Point(258, 227)
        Me.txtSeal4.Name = "txtSeal4"
        Me.txtSeal4.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal4.TabIndex = 25
        Me.txtSeal4.Visible = False
        '
        'txtType4
        '
        Me.txtType4.Location = New System.Drawing.Point(172, 227)
        Me.txtType4.Name = "txtType4"
        Me.txtType4.Size = New System.Drawing.Size(65, 20)
        Me.txtType4.TabIndex = 24
        Me.txtType4.Visible = False
        '
        'txtContainerNo4
        '
        Me.txtContainerNo4.Location = New System.Drawing.Point(17, 227)
        Me.txtContainerNo4.Name = "txtContainerNo4"
        Me.txtContainerNo4.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo4.TabIndex = 23
        Me.txtContainerNo4.Visible = False
        '
        'txtType3
        '
        Me.txtType3.Location = New System.Drawing.Point(172, 201)
        Me.txtType3.Name = "txtType3"
        Me.txtType3.Size = New System.Drawing.Size(65, 20)
        Me.txtType3.TabIndex = 18
        Me.txtType3.Visible = False
        '
        'txtContainerNo3
        '
        Me.txtContainerNo3.Location = New System.Drawing.Point(17, 201)
        Me.txtContainerNo3.Name = "txtContainerNo3"
        Me.txtContainerNo3.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo3.TabIndex = 17
        Me.txtContainerNo3.Visible = False
        '
        'txtType2
        '
        Me.txtType2.Location = New System.Drawing.Point(172, 175)
        Me.txtType2.Name = "txtType2"
        Me.txtType2.Size = New System.Drawing.Size(65, 20)
        Me.txtType2.TabIndex = 12
        Me.txtType2.Visible = False
        '
        'txtContainerNo2
        '
        Me.txtContainerNo2.Location = New System.Drawing.Point(17, 175)
        Me.txtContainerNo2.Name = "txtContainerNo2"
        Me.txtContainerNo2.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo2.TabIndex = 11
        Me.txtContainerNo2.Visible = False
        '
        'txtCBM1
        '
        Me.txtCBM1.Location = New System.Drawing.Point(644, 150)
        Me.txtCBM1.Name = "txtCBM1"
        Me.txtCBM1.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM1.TabIndex = 10
        Me.txtCBM1.Visible = False
        '
        'txtsoKg1
        '
        Me.txtsoKg1.Location = New System.Drawing.Point(496, 150)
        Me.txtsoKg1.Name = "txtsoKg1"
        Me.txtsoKg1.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg1.TabIndex = 8
        Me.txtsoKg1.Visible = False
        '
        'txtsoKien1
        '
        Me.txtsoKien1.Location = New System.Drawing.Point(330, 149)
        Me.txtsoKien1.Name = "txtsoKien1"
        Me.txtsoKien1.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien1.TabIndex = 6
        Me.txtsoKien1.Visible = False
        '
        'txtSeal1
        '
        Me.txtSeal1.Location = New System.Drawing.Point(258, 149)
        Me.txtSeal1.Name = "txtSeal1"
        Me.txtSeal1.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal1.TabIndex = 5
        Me.txtSeal1.Visible = False
        '
        'txtType1
        '
        Me.txtType1.Location = New System.Drawing.Point(172, 149)
        Me.txtType1.Name = "txtType1"
        Me.txtType1.Size = New System.Drawing.Size(65, 20)
        Me.txtType1.TabIndex = 4
        Me.txtType1.Visible = False
        '
        'txtContainerNo1
        '
        Me.txtContainerNo1.Location = New System.Drawing.Point(17, 149)
        Me.txtContainerNo1.Name = "txtContainerNo1"
        Me.txtContainerNo1.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo1.TabIndex = 3
        Me.txtContainerNo1.Visible = False
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(17, 76)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(378, 274)
        Me.txtDescription.TabIndex = 2
        '
        'txtShippingMarks
        '
        Me.txtShippingMarks.Location = New System.Drawing.Point(17, 25)
        Me.txtShippingMarks.Multiline = True
        Me.txtShippingMarks.Name = "txtShippingMarks"
        Me.txtShippingMarks.Size = New System.Drawing.Size(378, 31)
        Me.txtShippingMarks.TabIndex = 0
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.Label168)
        Me.GroupBox14.Controls.Add(Me.Label167)
        Me.GroupBox14.Controls.Add(Me.Label166)
        Me.GroupBox14.Controls.Add(Me.tongkhoi)
        Me.GroupBox14.Controls.Add(Me.tongkg)
        Me.GroupBox14.Controls.Add(Me.tongkien)
        Me.GroupBox14.Controls.Add(Me.loai2)
        Me.GroupBox14.Controls.Add(Me.txttongsoluong2)
        Me.GroupBox14.Controls.Add(Me.loai1)
        Me.GroupBox14.Controls.Add(Me.txttongsoluong1)
        Me.GroupBox14.Controls.Add(Me.loai)
        Me.GroupBox14.Controls.Add(Me.txttongsoluong)
        Me.GroupBox14.Location = New System.Drawing.Point(402, 76)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(225, 113)
        Me.GroupBox14.TabIndex = 101
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Total"
        Me.GroupBox14.Visible = False
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(151, 127)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(36, 13)
        Me.Label168.TabIndex = 112
        Me.Label168.Text = "CBM :"
        Me.Label168.Visible = False
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(83, 127)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(26, 13)
        Me.Label167.TabIndex = 111
        Me.Label167.Text = "Kg :"
        Me.Label167.Visible = False
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(18, 128)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(56, 13)
        Me.Label166.TabIndex = 110
        Me.Label166.Text = "Package :"
        Me.Label166.Visible = False
        '
        'tongkhoi
        '
        Me.tongkhoi.Location = New System.Drawing.Point(150, 143)
        Me.tongkhoi.Name = "tongkhoi"
        Me.tongkhoi.Size = New System.Drawing.Size(58, 20)
        Me.tongkhoi.TabIndex = 109
        Me.tongkhoi.Visible = False
        '
        'tongkg
        '
        Me.tongkg.Location = New System.Drawing.Point(86, 143)
        Me.tongkg.Name = "tongkg"
        Me.tongkg.Size = New System.Drawing.Size(58, 20)
        Me.tongkg.TabIndex = 108
        Me.tongkg.Visible = False
        '
        'tongkien
        '
        Me.tongkien.Location = New System.Drawing.Point(17, 144)
        Me.tongkien.Name = "tongkien"
        Me.tongkien.Size = New System.Drawing.Size(65, 20)
        Me.tongkien.TabIndex = 107
        Me.tongkien.Visible = False
        '
        'loai2
        '
        Me.loai2.FormattingEnabled = True
        Me.loai2.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.loai2.Location = New System.Drawing.Point(51, 80)
        Me.loai2.Name = "loai2"
        Me.loai2.Size = New System.Drawing.Size(80, 21)
        Me.loai2.TabIndex = 106
        '
        'txttongsoluong2
        '
        Me.txttongsoluong2.Location = New System.Drawing.Point(16, 81)
        Me.txttongsoluong2.Name = "txttongsoluong2"
        Me.txttongsoluong2.Size = New System.Drawing.Size(32, 20)
        Me.txttongsoluong2.TabIndex = 105
        '
        'loai1
        '
        Me.loai1.FormattingEnabled = True
        Me.loai1.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.loai1.Location = New System.Drawing.Point(51, 55)
        Me.loai1.Name = "loai1"
        Me.loai1.Size = New System.Drawing.Size(80, 21)
        Me.loai1.TabIndex = 104
        '
        'txttongsoluong1
        '
        Me.txttongsoluong1.Location = New System.Drawing.Point(16, 56)
        Me.txttongsoluong1.Name = "txttongsoluong1"
        Me.txttongsoluong1.Size = New System.Drawing.Size(32, 20)
        Me.txttongsoluong1.TabIndex = 103
        '
        'loai
        '
        Me.loai.FormattingEnabled = True
        Me.loai.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.loai.Location = New System.Drawing.Point(51, 29)
        Me.loai.Name = "loai"
        Me.loai.Size = New System.Drawing.Size(80, 21)
        Me.loai.TabIndex = 102
        '
        'txttongsoluong
        '
        Me.txttongsoluong.Location = New System.Drawing.Point(16, 30)
        Me.txttongsoluong.Name = "txttongsoluong"
        Me.txttongsoluong.Size = New System.Drawing.Size(32, 20)
        Me.txttongsoluong.TabIndex = 101
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(552, 135)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(54, 13)
        Me.Label64.TabIndex = 63
        Me.Label64.Text = "Charge A."
        Me.Label64.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(397, 8)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(84, 13)
        Me.Label54.TabIndex = 61
        Me.Label54.Text = "Say Containers :"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(397, 134)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(37, 13)
        Me.Label83.TabIndex = 59
        Me.Label83.Text = "Type :"
        Me.Label83.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(641, 134)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "CBM :"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(493, 135)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 13)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Kg :"
        Me.Label25.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(326, 134)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Package :"
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(255, 134)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Seal :"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(169, 134)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Cont Type :"
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 134)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Container :"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(14, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Description :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Shipping Marks :"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.cboops)
        Me.TabPage1.Controls.Add(Me.cbopodCode)
        Me.TabPage1.Controls.Add(Me.cboPOL)
        Me.TabPage1.Controls.Add(Me.cboitemALVARA)
        Me.TabPage1.Controls.Add(Me.Label127)
        Me.TabPage1.Controls.Add(Me.TXTTKHQ)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.txteta)
        Me.TabPage1.Controls.Add(Me.txtetd)
        Me.TabPage1.Controls.Add(Me.Label68)
        Me.TabPage1.Controls.Add(Me.txtPaidReceived)
        Me.TabPage1.Controls.Add(Me.txtRemarks)
        Me.TabPage1.Controls.Add(Me.txtBKKComm)
        Me.TabPage1.Controls.Add(Me.txtSentHPG)
        Me.TabPage1.Controls.Add(Me.txtManifest)
        Me.TabPage1.Controls.Add(Me.txtKho)
        Me.TabPage1.Controls.Add(Me.txtVoyage)
        Me.TabPage1.Controls.Add(Me.txtVessel)
        Me.TabPage1.Controls.Add(Me.txtBL_Type)
        Me.TabPage1.Controls.Add(Me.txtTerms)
        Me.TabPage1.Controls.Add(Me.txtRef)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.txtDest)
        Me.TabPage1.Controls.Add(Me.txtDel)
        Me.TabPage1.Controls.Add(Me.txtPOD)
        Me.TabPage1.Controls.Add(Me.txtPOL)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.chkClose)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cboSale)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.cboagency)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.cboCarrier)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.cboCY)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.dtpETA)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.dtpETD)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(988, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label57.Location = New System.Drawing.Point(302, 329)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 13)
        Me.Label57.TabIndex = 310
        Me.Label57.Text = "OPS :"
        '
        'cboops
        '
        Me.cboops.FormattingEnabled = True
        Me.cboops.Location = New System.Drawing.Point(370, 325)
        Me.cboops.Name = "cboops"
        Me.cboops.Size = New System.Drawing.Size(205, 21)
        Me.cboops.TabIndex = 309
        '
        'cbopodCode
        '
        Me.cbopodCode.FormattingEnabled = True
        Me.cbopodCode.Location = New System.Drawing.Point(370, 137)
        Me.cbopodCode.Name = "cbopodCode"
        Me.cbopodCode.Size = New System.Drawing.Size(62, 21)
        Me.cbopodCode.TabIndex = 308
        '
        'cboPOL
        '
        Me.cboPOL.FormattingEnabled = True
        Me.cboPOL.Location = New System.Drawing.Point(73, 137)
        Me.cboPOL.Name = "cboPOL"
        Me.cboPOL.Size = New System.Drawing.Size(62, 21)
        Me.cboPOL.TabIndex = 307
        '
        'cboitemALVARA
        '
        Me.cboitemALVARA.FormattingEnabled = True
        Me.cboitemALVARA.Items.AddRange(New Object() {"CO-LOADirect customer", "内订舱出口", "内订舱进口", "内订舱进口,拖车，报关", "垫付堆存费", "外订舱出口", "外订舱进口", "报关，拖车", "拖车，报关", "空运", "进口分拨"})
        Me.cboitemALVARA.Location = New System.Drawing.Point(369, 298)
        Me.cboitemALVARA.Name = "cboitemALVARA"
    End Sub
End Class

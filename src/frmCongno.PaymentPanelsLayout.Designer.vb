Partial Class frmCongno
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.continued1.Name = "continued1"
        Me.continued1.Width = 88
        '
        'editable1
        '
        Me.editable1.DataPropertyName = "Editable"
        Me.editable1.HeaderText = "Editable"
        Me.editable1.Name = "editable1"
        Me.editable1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.editable1.Visible = False
        Me.editable1.Width = 59
        '
        'approve1
        '
        Me.approve1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.approve1.DataPropertyName = "Approve"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.NullValue = False
        Me.approve1.DefaultCellStyle = DataGridViewCellStyle22
        Me.approve1.HeaderText = "Approve"
        Me.approve1.Name = "approve1"
        Me.approve1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.approve1.ToolTipText = "Duyệt"
        Me.approve1.Visible = False
        '
        'userid1
        '
        Me.userid1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.userid1.DataPropertyName = "UserUpdate"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        Me.userid1.DefaultCellStyle = DataGridViewCellStyle18
        Me.userid1.HeaderText = "User Update"
        Me.userid1.Name = "userid1"
        Me.userid1.ToolTipText = "Ngừuơi Cập Nhật"
        Me.userid1.Width = 93
        '
        'dateupdate1
        '
        Me.dateupdate1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dateupdate1.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        Me.dateupdate1.DefaultCellStyle = DataGridViewCellStyle19
        Me.dateupdate1.HeaderText = "Date Update"
        Me.dateupdate1.Name = "dateupdate1"
        Me.dateupdate1.ToolTipText = "Ngày Cập Nhật"
        Me.dateupdate1.Width = 5
        '
        'ctxKhachhang
        '
        Me.ctxKhachhang.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.DeleteToolStripMenuItem1})
        Me.ctxKhachhang.Name = "ctxKhachhang"
        Me.ctxKhachhang.Size = New System.Drawing.Size(117, 70)
        '
        'AddToolStripMenuItem1
        '
        Me.AddToolStripMenuItem1.Name = "AddToolStripMenuItem1"
        Me.AddToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.AddToolStripMenuItem1.Text = "Add"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.chkCollectKH)
        Me.GroupBox2.Controls.Add(Me.txtsofile)
        Me.GroupBox2.Controls.Add(Me.chkDathanhtoanKH)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtHDKH)
        Me.GroupBox2.Controls.Add(Me.txtnguoittKH)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtThanhtienKH)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.txtloaitienKH)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtsotienkh)
        Me.GroupBox2.Controls.Add(Me.cmdcancelkh)
        Me.GroupBox2.Controls.Add(Me.cmdOkKH)
        Me.GroupBox2.Location = New System.Drawing.Point(401, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(373, 129)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Công nợ Khách hàng"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 15)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "Số File :"
        '
        'chkCollectKH
        '
        Me.chkCollectKH.AutoSize = True
        Me.chkCollectKH.Location = New System.Drawing.Point(216, 101)
        Me.chkCollectKH.Name = "chkCollectKH"
        Me.chkCollectKH.Size = New System.Drawing.Size(47, 19)
        Me.chkCollectKH.TabIndex = 49
        Me.chkCollectKH.Text = "Col."
        Me.ToolTip1.SetToolTip(Me.chkCollectKH, "check Collect")
        Me.chkCollectKH.UseVisualStyleBackColor = True
        '
        'txtsofile
        '
        Me.txtsofile.Location = New System.Drawing.Point(74, 18)
        Me.txtsofile.Name = "txtsofile"
        Me.txtsofile.Size = New System.Drawing.Size(269, 21)
        Me.txtsofile.TabIndex = 52
        '
        'chkDathanhtoanKH
        '
        Me.chkDathanhtoanKH.AutoSize = True
        Me.chkDathanhtoanKH.Location = New System.Drawing.Point(195, 103)
        Me.chkDathanhtoanKH.Name = "chkDathanhtoanKH"
        Me.chkDathanhtoanKH.Size = New System.Drawing.Size(15, 14)
        Me.chkDathanhtoanKH.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.chkDathanhtoanKH, "Check thanh toán")
        Me.chkDathanhtoanKH.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(23, 102)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 15)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Số HĐ :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(150, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 15)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Người TT :"
        '
        'txtHDKH
        '
        Me.txtHDKH.Location = New System.Drawing.Point(74, 99)
        Me.txtHDKH.Name = "txtHDKH"
        Me.txtHDKH.Size = New System.Drawing.Size(119, 21)
        Me.txtHDKH.TabIndex = 54
        '
        'txtnguoittKH
        '
        Me.txtnguoittKH.Location = New System.Drawing.Point(216, 71)
        Me.txtnguoittKH.Name = "txtnguoittKH"
        Me.txtnguoittKH.Size = New System.Drawing.Size(127, 21)
        Me.txtnguoittKH.TabIndex = 53
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 15)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Thành tiền :"
        '
        'txtThanhtienKH
        '
        Me.txtThanhtienKH.Location = New System.Drawing.Point(74, 71)
        Me.txtThanhtienKH.Name = "txtThanhtienKH"
        Me.txtThanhtienKH.Size = New System.Drawing.Size(72, 21)
        Me.txtThanhtienKH.TabIndex = 52
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.Location = New System.Drawing.Point(302, 44)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox9.Size = New System.Drawing.Size(41, 21)
        Me.TextBox9.TabIndex = 51
        '
        'txtloaitienKH
        '
        Me.txtloaitienKH.BackColor = System.Drawing.Color.White
        Me.txtloaitienKH.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtloaitienKH.Location = New System.Drawing.Point(215, 44)
        Me.txtloaitienKH.MaxLength = 3
        Me.txtloaitienKH.Name = "txtloaitienKH"
        Me.txtloaitienKH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtloaitienKH.Size = New System.Drawing.Size(34, 21)
        Me.txtloaitienKH.TabIndex = 50
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 15)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Số tiền :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(153, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 15)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Loại tiền :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(258, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 15)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Tỉ giá :"
        '
        'txtsotienkh
        '
        Me.txtsotienkh.Location = New System.Drawing.Point(74, 44)
        Me.txtsotienkh.Name = "txtsotienkh"
        Me.txtsotienkh.Size = New System.Drawing.Size(72, 21)
        Me.txtsotienkh.TabIndex = 49
        '
        'cmdcancelkh
        '
        Me.cmdcancelkh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancelkh.ForeColor = System.Drawing.Color.Navy
        Me.cmdcancelkh.Location = New System.Drawing.Point(314, 103)
        Me.cmdcancelkh.Name = "cmdcancelkh"
        Me.cmdcancelkh.Size = New System.Drawing.Size(53, 23)
        Me.cmdcancelkh.TabIndex = 57
        Me.cmdcancelkh.Text = "Cancel"
        Me.cmdcancelkh.UseVisualStyleBackColor = True
        '
        'cmdOkKH
        '
        Me.cmdOkKH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOkKH.ForeColor = System.Drawing.Color.Navy
        Me.cmdOkKH.Location = New System.Drawing.Point(267, 103)
        Me.cmdOkKH.Name = "cmdOkKH"
        Me.cmdOkKH.Size = New System.Drawing.Size(42, 23)
        Me.cmdOkKH.TabIndex = 56
        Me.cmdOkKH.Text = "OK"
        Me.cmdOkKH.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtsombl)
        Me.GroupBox1.Controls.Add(Me.chkCollectHT)
        Me.GroupBox1.Controls.Add(Me.chkdathanhtoanHT)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtHDHT)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtnguoitt)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtThanhtien)
        Me.GroupBox1.Controls.Add(Me.txttigia)
        Me.GroupBox1.Controls.Add(Me.txtloaitiente)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtsotien)
        Me.GroupBox1.Controls.Add(Me.cmdCancelhT)
        Me.GroupBox1.Controls.Add(Me.cmdOKht)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 267)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 129)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Công nợ Hãng tàu"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "Số MBL :"
        '
        'txtsombl
        '
        Me.txtsombl.Location = New System.Drawing.Point(71, 16)
        Me.txtsombl.Name = "txtsombl"
        Me.txtsombl.Size = New System.Drawing.Size(269, 21)
        Me.txtsombl.TabIndex = 50
        '
        'chkCollectHT
        '
        Me.chkCollectHT.AutoSize = True
        Me.chkCollectHT.Location = New System.Drawing.Point(216, 101)
        Me.chkCollectHT.Name = "chkCollectHT"
        Me.chkCollectHT.Size = New System.Drawing.Size(47, 19)
        Me.chkCollectHT.TabIndex = 48
        Me.chkCollectHT.Text = "Col."
        Me.ToolTip1.SetToolTip(Me.chkCollectHT, "check Collect")
        Me.chkCollectHT.UseVisualStyleBackColor = True
        '
        'chkdathanhtoanHT
        '
        Me.chkdathanhtoanHT.AutoSize = True
        Me.chkdathanhtoanHT.Location = New System.Drawing.Point(195, 103)
        Me.chkdathanhtoanHT.Name = "chkdathanhtoanHT"
        Me.chkdathanhtoanHT.Size = New System.Drawing.Size(15, 14)
        Me.chkdathanhtoanHT.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.chkdathanhtoanHT, "Check thanh toán")
        Me.chkdathanhtoanHT.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 15)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Số HĐ :"
        '
        'txtHDHT
        '
        Me.txtHDHT.Location = New System.Drawing.Point(71, 97)
        Me.txtHDHT.Name = "txtHDHT"
        Me.txtHDHT.Size = New System.Drawing.Size(119, 21)
        Me.txtHDHT.TabIndex = 44
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(147, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 15)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Người TT :"
        '
        'txtnguoitt
        '
        Me.txtnguoitt.Location = New System.Drawing.Point(213, 70)
        Me.txtnguoitt.Name = "txtnguoitt"
        Me.txtnguoitt.Size = New System.Drawing.Size(127, 21)
        Me.txtnguoitt.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(-1, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 15)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Thành tiền :"
        '
        'txtThanhtien
        '
        Me.txtThanhtien.Location = New System.Drawing.Point(71, 70)
        Me.txtThanhtien.Name = "txtThanhtien"
        Me.txtThanhtien.Size = New System.Drawing.Size(72, 21)
        Me.txtThanhtien.TabIndex = 42
        '
        'txttigia
        '
        Me.txttigia.BackColor = System.Drawing.Color.White
        Me.txttigia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txttigia.Location = New System.Drawing.Point(299, 43)
        Me.txttigia.Name = "txttigia"
        Me.txttigia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttigia.Size = New System.Drawing.Size(41, 21)
        Me.txttigia.TabIndex = 41
        '
        'txtloaitiente
        '
        Me.txtloaitiente.BackColor = System.Drawing.Color.White
        Me.txtloaitiente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtloaitiente.Location = New System.Drawing.Point(212, 43)
        Me.txtloaitiente.MaxLength = 3
        Me.txtloaitiente.Name = "txtloaitiente"
        Me.txtloaitiente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtloaitiente.Size = New System.Drawing.Size(34, 21)
        Me.txtloaitiente.TabIndex = 40
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(18, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 15)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Số tiền :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(150, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Loại tiền :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(255, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 15)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Tỉ giá :"
        '
        'txtsotien
        '
        Me.txtsotien.Location = New System.Drawing.Point(71, 43)
        Me.txtsotien.Name = "txtsotien"
        Me.txtsotien.Size = New System.Drawing.Size(72, 21)
        Me.txtsotien.TabIndex = 39
        '
        'cmdCancelhT
        '
        Me.cmdCancelhT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelhT.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancelhT.Location = New System.Drawing.Point(312, 103)
        Me.cmdCancelhT.Name = "cmdCancelhT"
        Me.cmdCancelhT.Size = New System.Drawing.Size(52, 23)
        Me.cmdCancelhT.TabIndex = 47
        Me.cmdCancelhT.Text = "Cancel"
        Me.cmdCancelhT.UseVisualStyleBackColor = True
        '
        'cmdOKht
        '
        Me.cmdOKht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKht.ForeColor = System.Drawing.Color.Navy
        Me.cmdOKht.Location = New System.Drawing.Point(266, 103)
        Me.cmdOKht.Name = "cmdOKht"
        Me.cmdOKht.Size = New System.Drawing.Size(40, 23)
        Me.cmdOKht.TabIndex = 46
        Me.cmdOKht.Text = "OK"
        Me.cmdOKht.UseVisualStyleBackColor = True
        '
        'txtsotienTraHT
        '
        Me.txtsotienTraHT.ForeColor = System.Drawing.Color.Maroon
        Me.txtsotienTraHT.Location = New System.Drawing.Point(216, 243)
        Me.txtsotienTraHT.Name = "txtsotienTraHT"
        Me.txtsotienTraHT.ReadOnly = True
        Me.txtsotienTraHT.Size = New System.Drawing.Size(133, 21)
        Me.txtsotienTraHT.TabIndex = 45
        '
        'txtsotienNoHT
        '
        Me.txtsotienNoHT.ForeColor = System.Drawing.Color.Maroon
        Me.txtsotienNoHT.Location = New System.Drawing.Point(48, 243)
        Me.txtsotienNoHT.Name = "txtsotienNoHT"
        Me.txtsotienNoHT.ReadOnly = True
        Me.txtsotienNoHT.Size = New System.Drawing.Size(142, 21)
        Me.txtsotienNoHT.TabIndex = 44
        '
        'dgdCongNohangTau
        '
        Me.dgdCongNohangTau.AllowUserToAddRows = False
        Me.dgdCongNohangTau.AllowUserToDeleteRows = False
        Me.dgdCongNohangTau.AllowUserToResizeRows = False
        Me.dgdCongNohangTau.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongNohangTau.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgdCongNohangTau.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCongNohangTau.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CongNohtID, Me.containerOutBoundNotifyIDHT, Me.Bl_no, Me.Sotien, Me.loaitiente, Me.tigia, Me.ngay, Me.sohd, Me.Collect, Me.Dathanhtoan, Me.Nguoi, Me.continued2, Me.editalbe2, Me.approve2, Me.userupdate2, Me.dateupdate2})
        Me.dgdCongNohangTau.ContextMenuStrip = Me.ctxHangtau
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCongNohangTau.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgdCongNohangTau.Location = New System.Drawing.Point(16, 6)
        Me.dgdCongNohangTau.Name = "dgdCongNohangTau"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongNohangTau.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgdCongNohangTau.Size = New System.Drawing.Size(370, 230)
        Me.dgdCongNohangTau.TabIndex = 40
        '
        'CongNohtID
        '
        Me.CongNohtID.DataPropertyName = "congnohtid"
        Me.CongNohtID.HeaderText = "congnohtid"
        Me.CongNohtID.Name = "CongNohtID"
        Me.CongNohtID.Visible = False
        '
        'containerOutBoundNotifyIDHT
        '
        Me.containerOutBoundNotifyIDHT.DataPropertyName = "containeroutboundnotifyid"
        Me.containerOutBoundNotifyIDHT.HeaderText = "containerOutBoundNoifyID"
        Me.containerOutBoundNotifyIDHT.Name = "containerOutBoundNotifyIDHT"
        Me.containerOutBoundNotifyIDHT.Visible = False
        '
        'Bl_no
        '
        Me.Bl_no.DataPropertyName = "bl_no"
        Me.Bl_no.HeaderText = "MBL_No"
        Me.Bl_no.Name = "Bl_no"
        '
        'Sotien
        '
        Me.Sotien.DataPropertyName = "sotien"
        Me.Sotien.HeaderText = "Số tiền"
        Me.Sotien.Name = "Sotien"
        '
        'loaitiente
        '
        Me.loaitiente.DataPropertyName = "loaitiente"
        Me.loaitiente.HeaderText = "Loại tiền tệ"
        Me.loaitiente.Name = "loaitiente"
        '
        'tigia
        '
        Me.tigia.DataPropertyName = "tigia"
        Me.tigia.HeaderText = "Tỉ giá"
        Me.tigia.Name = "tigia"
        '
        'ngay
        '
        Me.ngay.DataPropertyName = "ngay"
        Me.ngay.HeaderText = "Ngay "
        Me.ngay.Name = "ngay"
        '
        'sohd
        '
        Me.sohd.DataPropertyName = "sohoadon"
        Me.sohd.HeaderText = "Số Hóa đơn"
        Me.sohd.Name = "sohd"
        '
        'Collect
        '
        Me.Collect.DataPropertyName = "Collect"
        Me.Collect.HeaderText = "Collect"
        Me.Collect.Name = "Collect"
        '
        'Dathanhtoan
        '
        Me.Dathanhtoan.DataPropertyName = "dathanhtoan"
        Me.Dathanhtoan.HeaderText = "Đã thanh toán"
        Me.Dathanhtoan.Name = "Dathanhtoan"
        '
        'Nguoi
        '
        Me.Nguoi.DataPropertyName = "nguoi"
        Me.Nguoi.HeaderText = "Người thanh toán"
        Me.Nguoi.Name = "Nguoi"
        '
        'continued2
        '
        Me.continued2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.continued2.DataPropertyName = "Continued"
        Me.continued2.HeaderText = "Continued"
        Me.continued2.Name = "continued2"
        Me.continued2.Width = 88
        '
        'editalbe2
        '
        Me.editalbe2.DataPropertyName = "Editable"
        Me.editalbe2.HeaderText = "Editable"
        Me.editalbe2.Name = "editalbe2"
        Me.editalbe2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.editalbe2.Visible = False
        Me.editalbe2.Width = 59
        '
        'approve2
        '
        Me.approve2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.approve2.DataPropertyName = "Approve"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.NullValue = False
        Me.approve2.DefaultCellStyle = DataGridViewCellStyle21
        Me.approve2.HeaderText = "Approve"
        Me.approve2.Name = "approve2"
        Me.approve2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.approve2.ToolTipText = "Duyệt"
        Me.approve2.Visible = False
        '
        'userupdate2
        '
        Me.userupdate2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.userupdate2.DataPropertyName = "Userupdate"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        Me.userupdate2.DefaultCellStyle = DataGridViewCellStyle23
        Me.userupdate2.HeaderText = "User Update"
        Me.userupdate2.Name = "userupdate2"
        Me.userupdate2.ToolTipText = "Ngừuơi Cập Nhật"
        Me.userupdate2.Width = 93
        '
        'dateupdate2
        '
        Me.dateupdate2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dateupdate2.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        Me.dateupdate2.DefaultCellStyle = DataGridViewCellStyle24
        Me.dateupdate2.HeaderText = "Date Update"
        Me.dateupdate2.Name = "dateupdate2"
        Me.dateupdate2.ToolTipText = "Ngày Cập Nhật"
        Me.dateupdate2.Width = 5
        '
        'ctxHangtau
        '
        Me.ctxHangtau.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ctxHangtau.Name = "ctxHangtau"
        Me.ctxHangtau.Size = New System.Drawing.Size(117, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'dgdFreight
        '
        Me.dgdFreight.AllowUserToAddRows = False
        Me.dgdFreight.AllowUserToDeleteRows = False
        Me.dgdFreight.AllowUserToResizeRows = False
        Me.dgdFreight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdFreight.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdFreight.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgdFreight.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdFreight.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FreightSale_ID, Me.ContainerOutBoundNotifyIDF, Me.ChargeCode, Me.FileNoFreight, Me.Charge, Me.Unit, Me.Kind, Me.Freight, Me.PayTerm, Me.FreightSale, Me.PayTermSale, Me.FreightSpecial, Me.PaytermSpecial, Me.CommisionCus, Me.tax, Me.remain, Me.ServiceTermPOL, Me.ServiceTermPOD, Me.Note, Me.RemarksSurcharge, Me.usertarrif, Me.dateTarrif, Me.userSale, Me.datesale, Me.userspecial, Me.DateSpecial, Me.ContinuedF, Me.EditableF, Me.ApproveF, Me.UserIdF, Me.UpdateTimeF})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdFreight.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgdFreight.Location = New System.Drawing.Point(780, 6)
        Me.dgdFreight.Name = "dgdFreight"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdFreight.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgdFreight.Size = New System.Drawing.Size(196, 350)
        Me.dgdFreight.TabIndex = 19
        '
        'FreightSale_ID
        '
        Me.FreightSale_ID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FreightSale_ID.DataPropertyName = "FreightSale_ID"
        Me.FreightSale_ID.HeaderText = "FreightSale_ID"
        Me.FreightSale_ID.Name = "FreightSale_ID"
        Me.FreightSale_ID.Visible = False
        '
        'ContainerOutBoundNotifyIDF
        '
        Me.ContainerOutBoundNotifyIDF.DataPropertyName = "ContainerOutBoundNotifyID"
        Me.ContainerOutBoundNotifyIDF.HeaderText = "ContainerOutBoundNotifyID"
        Me.ContainerOutBoundNotifyIDF.Name = "ContainerOutBoundNotifyIDF"
        Me.ContainerOutBoundNotifyIDF.Visible = False
        '
        'ChargeCode
        '
        Me.ChargeCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ChargeCode.DataPropertyName = "ChargeCode"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.ChargeCode.DefaultCellStyle = DataGridViewCellStyle6
        Me.ChargeCode.HeaderText = "Charge Code"
        Me.ChargeCode.Name = "ChargeCode"
        Me.ChargeCode.Width = 96
        '
        'FileNoFreight
        '
        Me.FileNoFreight.DataPropertyName = "filenofreight"
        Me.FileNoFreight.HeaderText = "File No."
        Me.FileNoFreight.Name = "FileNoFreight"
        '
        'Charge
        '
        Me.Charge.DataPropertyName = "Charge"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.Charge.DefaultCellStyle = DataGridViewCellStyle9
        Me.Charge.HeaderText = "Charge"
        Me.Charge.Name = "Charge"
        '
        'Unit
        '
        Me.Unit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Unit.DataPropertyName = "Unit"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        Me.Unit.DefaultCellStyle = DataGridViewCellStyle11
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.Width = 54
        '
        'Kind
        '
        Me.Kind.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Kind.DataPropertyName = "kind"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        Me.Kind.DefaultCellStyle = DataGridViewCellStyle12
        Me.Kind.HeaderText = "Kind"
        Me.Kind.Name = "Kind"
        Me.Kind.Width = 57
        '
        'Freight
        '
        Me.Freight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Freight.DataPropertyName = "Freight"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        Me.Freight.DefaultCellStyle = DataGridViewCellStyle10
        Me.Freight.HeaderText = "Freight"
        Me.Freight.Name = "Freight"
        Me.Freight.Width = 70
        '
        'PayTerm
        '
        Me.PayTerm.DataPropertyName = "Payterm"
        Me.PayTerm.HeaderText = "Pay. Term"
        Me.PayTerm.Name = "PayTerm"
        '
        'FreightSale
        '
        Me.FreightSale.DataPropertyName = "FreightSale"
        Me.FreightSale.HeaderText = "Freight (Sale)"
        Me.FreightSale.Name = "FreightSale"
        '
        'PayTermSale
        '
        Me.PayTermSale.DataPropertyName = "paytermsale"
        Me.PayTermSale.HeaderText = "Pay. Term Sale"
        Me.PayTermSale.Name = "PayTermSale"
        '
        'FreightSpecial
        '
        Me.FreightSpecial.DataPropertyName = "FreightSpecial"
        Me.FreightSpecial.HeaderText = "Freight Special"
        Me.FreightSpecial.Name = "FreightSpecial"
        '
        'PaytermSpecial
        '
        Me.PaytermSpecial.DataPropertyName = "PaytermSpecial"
        Me.PaytermSpecial.HeaderText = "Pay. Term Special"
        Me.PaytermSpecial.Name = "PaytermSpecial"
        '
        'CommisionCus
        '
        Me.CommisionCus.DataPropertyName = "commisioncus"
        Me.CommisionCus.HeaderText = "Commision"
        Me.CommisionCus.Name = "CommisionCus"
        '
        'tax
        '
        Me.tax.DataPropertyName = "tax"
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        '
        'remain
        '
        Me.remain.DataPropertyName = "remain"
        Me.remain.HeaderText = "Remain"
        Me.remain.Name = "remain"
        '
        'ServiceTermPOL
        '
        Me.ServiceTermPOL.DataPropertyName = "ServiceTermPOL"
        Me.ServiceTermPOL.HeaderText = "Ser. term (POL)"
        Me.ServiceTermPOL.Name = "ServiceTermPOL"
        '
        'ServiceTermPOD
        '
        Me.ServiceTermPOD.DataPropertyName = "ServiceTermPOD"
        Me.ServiceTermPOD.HeaderText = "Ser. Term (POD)"
        Me.ServiceTermPOD.Name = "ServiceTermPOD"
        '
        'Note
        '
        Me.Note.DataPropertyName = "Note"
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        '
        'RemarksSurcharge
        '
        Me.RemarksSurcharge.DataPropertyName = "Remarks"
        Me.RemarksSurcharge.HeaderText = "RemarksSurcharge"
        Me.RemarksSurcharge.Name = "RemarksSurcharge"
        '
        'usertarrif
        '
        Me.usertarrif.DataPropertyName = "userupdatetarrif"
        Me.usertarrif.HeaderText = "UserTarrif"
        Me.usertarrif.Name = "usertarrif"
        '
        'dateTarrif
        '
        Me.dateTarrif.DataPropertyName = "DateUpdatetarrif"
        Me.dateTarrif.HeaderText = "DataTarrif"
        Me.dateTarrif.Name = "dateTarrif"
        '
        'userSale
        '
        Me.userSale.DataPropertyName = "userupdatesale"
        Me.userSale.HeaderText = "UserSale"
        Me.userSale.Name = "userSale"
        '
        'datesale
        '
        Me.datesale.DataPropertyName = "dateupdatesale"
        Me.datesale.HeaderText = "DateSale"
        Me.datesale.Name = "datesale"
        '
        'userspecial
        '
        Me.userspecial.DataPropertyName = "UserUpdateSpecial"
        Me.userspecial.HeaderText = "User Special"
        Me.userspecial.Name = "userspecial"
        '
        'DateSpecial
        '
        Me.DateSpecial.DataPropertyName = "dateupdatespecial"
        Me.DateSpecial.HeaderText = "Date Special"
        Me.DateSpecial.Name = "DateSpecial"
        '
        'ContinuedF
        '
        Me.ContinuedF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ContinuedF.DataPropertyName = "Continued"
        Me.ContinuedF.HeaderText = "Continued"
        Me.ContinuedF.Name = "ContinuedF"
        Me.ContinuedF.Visible = False
        '
        'EditableF
        '
        Me.EditableF.DataPropertyName = "Editable"
        Me.EditableF.HeaderText = "Editable"
        Me.EditableF.Name = "EditableF"
        Me.EditableF.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EditableF.Visible = False
        Me.EditableF.Width = 59
        '
        'ApproveF
        '
        Me.ApproveF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ApproveF.DataPropertyName = "Approve"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.NullValue = False
        Me.ApproveF.DefaultCellStyle = DataGridViewCellStyle7
        Me.ApproveF.HeaderText = "Approve"
        Me.ApproveF.Name = "ApproveF"
        Me.ApproveF.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ApproveF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ApproveF.ToolTipText = "Duyệt"
        Me.ApproveF.Width = 76
        '
        'UserIdF
        '
        Me.UserIdF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserIdF.DataPropertyName = "UserId"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.UserIdF.DefaultCellStyle = DataGridViewCellStyle8
        Me.UserIdF.HeaderText = "User Update"
        Me.UserIdF.Name = "UserIdF"
        Me.UserIdF.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserIdF.Width = 93
        '
        'UpdateTimeF
        '
        Me.UpdateTimeF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTimeF.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        Me.UpdateTimeF.DefaultCellStyle = DataGridViewCellStyle20
        Me.UpdateTimeF.HeaderText = "Date Update"
        Me.UpdateTimeF.Name = "UpdateTimeF"
        Me.UpdateTimeF.ToolTipText = "Ngày Cập Nhật"
        Me.UpdateTimeF.Width = 5
        '
        'cmdexitkh
        '
        Me.cmdexitkh.Location = New System.Drawing.Point(780, 373)
        Me.cmdexitkh.Name = "cmdexitkh"
        Me.cmdexitkh.Size = New System.Drawing.Size(45, 23)
        Me.cmdexitkh.TabIndex = 58
        Me.cmdexitkh.Text = "Exit"
        Me.cmdexitkh.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.txtCongnohandlingVND)
        Me.TabPage1.Controls.Add(Me.txtCongnohandlingUSD)
        Me.TabPage1.Controls.Add(Me.dgCongnoHandling)
        Me.TabPage1.Controls.Add(Me.dgdhandling)
        Me.TabPage1.Controls.Add(Me.cmdHandlingExit)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(995, 402)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Công nợ Handling"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.txtHandlingMBL)
        Me.GroupBox3.Controls.Add(Me.chkHandlingCollect)
        Me.GroupBox3.Controls.Add(Me.chkhandlingdathanhtoan)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txthandlingsohoadon)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txthandlingnguoi)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txthandlingthanhtien)
        Me.GroupBox3.Controls.Add(Me.txthandlingtigia)
        Me.GroupBox3.Controls.Add(Me.txthandlingloaitien)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.txthandlingsotien)
        Me.GroupBox3.Controls.Add(Me.cmdhangdlingCancel)
        Me.GroupBox3.Controls.Add(Me.cmdhangdlingOK)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 267)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(461, 129)
        Me.GroupBox3.TabIndex = 63
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Công nợ Handling"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "Số MBL :"
        '
        'txtHandlingMBL
        '
        Me.txtHandlingMBL.Location = New System.Drawing.Point(71, 16)
        Me.txtHandlingMBL.Name = "txtHandlingMBL"
        Me.txtHandlingMBL.Size = New System.Drawing.Size(384, 20)
        Me.txtHandlingMBL.TabIndex = 50
        '
        'chkHandlingCollect
        '
        Me.chkHandlingCollect.AutoSize = True
        Me.chkHandlingCollect.Location = New System.Drawing.Point(264, 99)
        Me.chkHandlingCollect.Name = "chkHandlingCollect"
        Me.chkHandlingCollect.Size = New System.Drawing.Size(44, 17)
        Me.chkHandlingCollect.TabIndex = 48
        Me.chkHandlingCollect.Text = "Col."
        Me.ToolTip1.SetToolTip(Me.chkHandlingCollect, "check Collect")
        Me.chkHandlingCollect.UseVisualStyleBackColor = True
        '
        'chkhandlingdathanhtoan
        '
        Me.chkhandlingdathanhtoan.AutoSize = True
        Me.chkhandlingdathanhtoan.Location = New System.Drawing.Point(243, 100)
        Me.chkhandlingdathanhtoan.Name = "chkhandlingdathanhtoan"
        Me.chkhandlingdathanhtoan.Size = New System.Drawing.Size(15, 14)
        Me.chkhandlingdathanhtoan.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.chkhandlingdathanhtoan, "Check thanh toán")
        Me.chkhandlingdathanhtoan.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 13)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Số HĐ :"
        '
        'txthandlingsohoadon
        '
        Me.txthandlingsohoadon.Location = New System.Drawing.Point(71, 97)
        Me.txthandlingsohoadon.Name = "txthandlingsohoadon"
        Me.txthandlingsohoadon.Size = New System.Drawing.Size(164, 20)
        Me.txthandlingsohoadon.TabIndex = 44
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(238, 70)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 13)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "Người TT :"
        '
        'txthandlingnguoi
        '
        Me.txthandlingnguoi.Location = New System.Drawing.Point(304, 67)
        Me.txthandlingnguoi.Name = "txthandlingnguoi"
        Me.txthandlingnguoi.Size = New System.Drawing.Size(151, 20)
        Me.txthandlingnguoi.TabIndex = 43
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(-1, 73)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 40
        Me.Label33.Text = "Thành tiền :"
        '
        'txthandlingthanhtien
        '
        Me.txthandlingthanhtien.Location = New System.Drawing.Point(71, 70)
        Me.txthandlingthanhtien.Name = "txthandlingthanhtien"
        Me.txthandlingthanhtien.Size = New System.Drawing.Size(164, 20)
        Me.txthandlingthanhtien.TabIndex = 42
        '
        'txthandlingtigia
        '
        Me.txthandlingtigia.AcceptsReturn = True
        Me.txthandlingtigia.BackColor = System.Drawing.Color.White
        Me.txthandlingtigia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txthandlingtigia.Location = New System.Drawing.Point(390, 40)
        Me.txthandlingtigia.Name = "txthandlingtigia"
        Me.txthandlingtigia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthandlingtigia.Size = New System.Drawing.Size(65, 20)
        Me.txthandlingtigia.TabIndex = 41
        '
        'txthandlingloaitien
        '
        Me.txthandlingloaitien.BackColor = System.Drawing.Color.White
        Me.txthandlingloaitien.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txthandlingloaitien.Location = New System.Drawing.Point(303, 40)
        Me.txthandlingloaitien.MaxLength = 3
        Me.txthandlingloaitien.Name = "txthandlingloaitien"
        Me.txthandlingloaitien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthandlingloaitien.Size = New System.Drawing.Size(34, 20)
        Me.txthandlingloaitien.TabIndex = 40
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(18, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 13)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "Số tiền :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(241, 43)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 13)
        Me.Label35.TabIndex = 38
        Me.Label35.Text = "Loại tiền :"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(346, 43)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 13)
        Me.Label36.TabIndex = 38
        Me.Label36.Text = "Tỉ giá :"
        '
        'txthandlingsotien
        '
        Me.txthandlingsotien.Location = New System.Drawing.Point(71, 43)
        Me.txthandlingsotien.Name = "txthandlingsotien"
        Me.txthandlingsotien.Size = New System.Drawing.Size(164, 20)
        Me.txthandlingsotien.TabIndex = 39
        '
        'cmdhangdlingCancel
        '
        Me.cmdhangdlingCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhangdlingCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdhangdlingCancel.Location = New System.Drawing.Point(403, 100)
        Me.cmdhangdlingCancel.Name = "cmdhangdlingCancel"
        Me.cmdhangdlingCancel.Size = New System.Drawing.Size(52, 23)
        Me.cmdhangdlingCancel.TabIndex = 47
        Me.cmdhangdlingCancel.Text = "Cancel"
        Me.cmdhangdlingCancel.UseVisualStyleBackColor = True
        '
        'cmdhangdlingOK
        '
        Me.cmdhangdlingOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhangdlingOK.ForeColor = System.Drawing.Color.Navy
        Me.cmdhangdlingOK.Location = New System.Drawing.Point(357, 100)
        Me.cmdhangdlingOK.Name = "cmdhangdlingOK"
        Me.cmdhangdlingOK.Size = New System.Drawing.Size(40, 23)
        Me.cmdhangdlingOK.TabIndex = 46
        Me.cmdhangdlingOK.Text = "OK"
        Me.cmdhangdlingOK.UseVisualStyleBackColor = True
        '
        'txtCongnohandlingVND
        '
        Me.txtCongnohandlingVND.ForeColor = System.Drawing.Color.Maroon
        Me.txtCongnohandlingVND.Location = New System.Drawing.Point(261, 243)
        Me.txtCongnohandlingVND.Name = "txtCongnohandlingVND"
        Me.txtCongnohandlingVND.ReadOnly = True
        Me.txtCongnohandlingVND.Size = New System.Drawing.Size(220, 20)
        Me.txtCongnohandlingVND.TabIndex = 62
        '
        'txtCongnohandlingUSD
        '
        Me.txtCongnohandlingUSD.ForeColor = System.Drawing.Color.Maroon
        Me.txtCongnohandlingUSD.Location = New System.Drawing.Point(49, 243)
        Me.txtCongnohandlingUSD.Name = "txtCongnohandlingUSD"
        Me.txtCongnohandlingUSD.ReadOnly = True
        Me.txtCongnohandlingUSD.Size = New System.Drawing.Size(206, 20)
        Me.txtCongnohandlingUSD.TabIndex = 61
        '
        'dgCongnoHandling
        '
        Me.dgCongnoHandling.AllowUserToAddRows = False
        Me.dgCongnoHandling.AllowUserToDeleteRows = False
        Me.dgCongnoHandling.AllowUserToResizeRows = False
        Me.dgCongnoHandling.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCongnoHandling.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgCongnoHandling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub
End Class

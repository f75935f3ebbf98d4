Partial Class frmLogistics
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Containers.Controls.Add(Me.txtsoKien1)
        Me.Containers.Controls.Add(Me.Label23)
        Me.Containers.Controls.Add(Me.txtSeal1)
        Me.Containers.Controls.Add(Me.Label21)
        Me.Containers.Controls.Add(Me.txtContainerNo1)
        Me.Containers.Controls.Add(Me.txtType9)
        Me.Containers.Controls.Add(Me.txtType8)
        Me.Containers.Controls.Add(Me.txtType7)
        Me.Containers.Controls.Add(Me.txtType6)
        Me.Containers.Controls.Add(Me.txtType5)
        Me.Containers.Controls.Add(Me.txtType4)
        Me.Containers.Controls.Add(Me.txtType3)
        Me.Containers.Controls.Add(Me.txtType2)
        Me.Containers.Controls.Add(Me.GroupBox14)
        Me.Containers.Controls.Add(Me.Label84)
        Me.Containers.Controls.Add(Me.txtSayContainer)
        Me.Containers.Controls.Add(Me.txtCBM9)
        Me.Containers.Controls.Add(Me.txtCBM8)
        Me.Containers.Controls.Add(Me.txtsoKg9)
        Me.Containers.Controls.Add(Me.txtsoKg8)
        Me.Containers.Controls.Add(Me.txtsoKien9)
        Me.Containers.Controls.Add(Me.txtsoKien8)
        Me.Containers.Controls.Add(Me.txtSeal9)
        Me.Containers.Controls.Add(Me.txtSeal8)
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
        Me.Containers.Controls.Add(Me.txtContainerNo7)
        Me.Containers.Controls.Add(Me.txtContainerNo6)
        Me.Containers.Controls.Add(Me.txtContainerNo5)
        Me.Containers.Controls.Add(Me.txtSeal4)
        Me.Containers.Controls.Add(Me.txtContainerNo4)
        Me.Containers.Controls.Add(Me.txtContainerNo3)
        Me.Containers.Controls.Add(Me.txtContainerNo2)
        Me.Containers.Controls.Add(Me.Label20)
        Me.Containers.Controls.Add(Me.txtDescription)
        Me.Containers.Controls.Add(Me.Label19)
        Me.Containers.Controls.Add(Me.txtShippingMarks)
        Me.Containers.Location = New System.Drawing.Point(4, 22)
        Me.Containers.Name = "Containers"
        Me.Containers.Padding = New System.Windows.Forms.Padding(3)
        Me.Containers.Size = New System.Drawing.Size(1067, 379)
        Me.Containers.TabIndex = 1
        Me.Containers.Text = "Containers"
        Me.Containers.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(567, 330)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(75, 23)
        Me.Button49.TabIndex = 350
        Me.Button49.Text = "Ok"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'txtType1
        '
        Me.txtType1.FormattingEnabled = True
        Me.txtType1.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType1.Location = New System.Drawing.Point(161, 305)
        Me.txtType1.Name = "txtType1"
        Me.txtType1.Size = New System.Drawing.Size(80, 21)
        Me.txtType1.TabIndex = 61
        '
        'dgdContainers
        '
        Me.dgdContainers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContainers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.outboundContainersID, Me.outboundID, Me.containerNo, Me.containerType, Me.seal, Me.sokien, Me.type, Me.sokg, Me.sokhoi})
        Me.dgdContainers.ContextMenuStrip = Me.ContextMenuStrip3
        Me.dgdContainers.Location = New System.Drawing.Point(18, 132)
        Me.dgdContainers.Name = "dgdContainers"
        Me.dgdContainers.Size = New System.Drawing.Size(729, 147)
        Me.dgdContainers.TabIndex = 349
        '
        'outboundContainersID
        '
        Me.outboundContainersID.DataPropertyName = "outboundContainersID"
        Me.outboundContainersID.HeaderText = "outboundContainersID"
        Me.outboundContainersID.Name = "outboundContainersID"
        Me.outboundContainersID.Visible = False
        '
        'outboundID
        '
        Me.outboundID.DataPropertyName = "outboundID"
        Me.outboundID.HeaderText = "outboundID"
        Me.outboundID.Name = "outboundID"
        Me.outboundID.Visible = False
        '
        'containerNo
        '
        Me.containerNo.DataPropertyName = "containerNo"
        Me.containerNo.HeaderText = "ContainerNo"
        Me.containerNo.Name = "containerNo"
        '
        'containerType
        '
        Me.containerType.DataPropertyName = "containerType"
        Me.containerType.HeaderText = "ContainerType"
        Me.containerType.Name = "containerType"
        '
        'seal
        '
        Me.seal.DataPropertyName = "seal"
        Me.seal.HeaderText = "Seal"
        Me.seal.Name = "seal"
        '
        'sokien
        '
        Me.sokien.DataPropertyName = "sokien"
        Me.sokien.HeaderText = "Packages"
        Me.sokien.Name = "sokien"
        '
        'type
        '
        Me.type.DataPropertyName = "type"
        Me.type.HeaderText = "Type"
        Me.type.Name = "type"
        '
        'sokg
        '
        Me.sokg.DataPropertyName = "sokg"
        Me.sokg.HeaderText = "Gross weight"
        Me.sokg.Name = "sokg"
        '
        'sokhoi
        '
        Me.sokhoi.DataPropertyName = "sokhoi"
        Me.sokhoi.HeaderText = "Meas"
        Me.sokhoi.Name = "sokhoi"
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(648, 330)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(75, 23)
        Me.Button50.TabIndex = 351
        Me.Button50.Text = "Cancel"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(158, 291)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Cont Type :"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(398, 291)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(37, 13)
        Me.Label83.TabIndex = 57
        Me.Label83.Text = "Type :"
        '
        'txtPackages
        '
        Me.txtPackages.Location = New System.Drawing.Point(402, 306)
        Me.txtPackages.Name = "txtPackages"
        Me.txtPackages.Size = New System.Drawing.Size(85, 20)
        Me.txtPackages.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(554, 290)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "CBM :"
        '
        'txtCBM1
        '
        Me.txtCBM1.Location = New System.Drawing.Point(557, 306)
        Me.txtCBM1.Name = "txtCBM1"
        Me.txtCBM1.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM1.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(490, 291)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 13)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Kg :"
        '
        'txtsoKg1
        '
        Me.txtsoKg1.Location = New System.Drawing.Point(493, 306)
        Me.txtsoKg1.Name = "txtsoKg1"
        Me.txtsoKg1.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg1.TabIndex = 7
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(327, 291)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Package :"
        '
        'txtsoKien1
        '
        Me.txtsoKien1.Location = New System.Drawing.Point(331, 306)
        Me.txtsoKien1.Name = "txtsoKien1"
        Me.txtsoKien1.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien1.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(256, 291)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Seal :"
        '
        'txtSeal1
        '
        Me.txtSeal1.Location = New System.Drawing.Point(259, 306)
        Me.txtSeal1.Name = "txtSeal1"
        Me.txtSeal1.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal1.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(15, 291)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Container :"
        '
        'txtContainerNo1
        '
        Me.txtContainerNo1.Location = New System.Drawing.Point(18, 306)
        Me.txtContainerNo1.Name = "txtContainerNo1"
        Me.txtContainerNo1.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo1.TabIndex = 2
        '
        'txtType9
        '
        Me.txtType9.FormattingEnabled = True
        Me.txtType9.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType9.Location = New System.Drawing.Point(160, 354)
        Me.txtType9.Name = "txtType9"
        Me.txtType9.Size = New System.Drawing.Size(80, 21)
        Me.txtType9.TabIndex = 70
        Me.txtType9.Visible = False
        '
        'txtType8
        '
        Me.txtType8.FormattingEnabled = True
        Me.txtType8.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType8.Location = New System.Drawing.Point(160, 330)
        Me.txtType8.Name = "txtType8"
        Me.txtType8.Size = New System.Drawing.Size(80, 21)
        Me.txtType8.TabIndex = 69
        Me.txtType8.Visible = False
        '
        'txtType7
        '
        Me.txtType7.FormattingEnabled = True
        Me.txtType7.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType7.Location = New System.Drawing.Point(160, 317)
        Me.txtType7.Name = "txtType7"
        Me.txtType7.Size = New System.Drawing.Size(80, 21)
        Me.txtType7.TabIndex = 68
        Me.txtType7.Visible = False
        '
        'txtType6
        '
        Me.txtType6.FormattingEnabled = True
        Me.txtType6.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType6.Location = New System.Drawing.Point(160, 306)
        Me.txtType6.Name = "txtType6"
        Me.txtType6.Size = New System.Drawing.Size(80, 21)
        Me.txtType6.TabIndex = 67
        Me.txtType6.Visible = False
        '
        'txtType5
        '
        Me.txtType5.FormattingEnabled = True
        Me.txtType5.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType5.Location = New System.Drawing.Point(160, 281)
        Me.txtType5.Name = "txtType5"
        Me.txtType5.Size = New System.Drawing.Size(80, 21)
        Me.txtType5.TabIndex = 66
        Me.txtType5.Visible = False
        '
        'txtType4
        '
        Me.txtType4.FormattingEnabled = True
        Me.txtType4.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType4.Location = New System.Drawing.Point(160, 225)
        Me.txtType4.Name = "txtType4"
        Me.txtType4.Size = New System.Drawing.Size(80, 21)
        Me.txtType4.TabIndex = 65
        Me.txtType4.Visible = False
        '
        'txtType3
        '
        Me.txtType3.FormattingEnabled = True
        Me.txtType3.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType3.Location = New System.Drawing.Point(160, 200)
        Me.txtType3.Name = "txtType3"
        Me.txtType3.Size = New System.Drawing.Size(80, 21)
        Me.txtType3.TabIndex = 64
        Me.txtType3.Visible = False
        '
        'txtType2
        '
        Me.txtType2.FormattingEnabled = True
        Me.txtType2.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType2.Location = New System.Drawing.Point(160, 174)
        Me.txtType2.Name = "txtType2"
        Me.txtType2.Size = New System.Drawing.Size(80, 21)
        Me.txtType2.TabIndex = 63
        Me.txtType2.Visible = False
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
        Me.GroupBox14.Location = New System.Drawing.Point(753, 145)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(414, 228)
        Me.GroupBox14.TabIndex = 100
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Total (Report)"
        Me.GroupBox14.Visible = False
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(151, 127)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(48, 13)
        Me.Label168.TabIndex = 112
        Me.Label168.Text = "Volume :"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(83, 127)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(52, 13)
        Me.Label167.TabIndex = 111
        Me.Label167.Text = "Quantity :"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(18, 128)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(56, 13)
        Me.Label166.TabIndex = 110
        Me.Label166.Text = "Package :"
        '
        'tongkhoi
        '
        Me.tongkhoi.Location = New System.Drawing.Point(150, 143)
        Me.tongkhoi.Name = "tongkhoi"
        Me.tongkhoi.Size = New System.Drawing.Size(58, 20)
        Me.tongkhoi.TabIndex = 109
        '
        'tongkg
        '
        Me.tongkg.Location = New System.Drawing.Point(86, 143)
        Me.tongkg.Name = "tongkg"
        Me.tongkg.Size = New System.Drawing.Size(58, 20)
        Me.tongkg.TabIndex = 108
        '
        'tongkien
        '
        Me.tongkien.Location = New System.Drawing.Point(17, 144)
        Me.tongkien.Name = "tongkien"
        Me.tongkien.Size = New System.Drawing.Size(65, 20)
        Me.tongkien.TabIndex = 107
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
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(399, 8)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(79, 13)
        Me.Label84.TabIndex = 59
        Me.Label84.Text = "Say Container :"
        '
        'txtSayContainer
        '
        Me.txtSayContainer.AcceptsTab = True
        Me.txtSayContainer.Location = New System.Drawing.Point(402, 25)
        Me.txtSayContainer.Multiline = True
        Me.txtSayContainer.Name = "txtSayContainer"
        Me.txtSayContainer.Size = New System.Drawing.Size(345, 31)
        Me.txtSayContainer.TabIndex = 58
        '
        'txtCBM9
        '
        Me.txtCBM9.Location = New System.Drawing.Point(557, 354)
        Me.txtCBM9.Name = "txtCBM9"
        Me.txtCBM9.Size = New System.Drawing.Size(57, 20)
        Me.txtCBM9.TabIndex = 56
        Me.txtCBM9.Visible = False
        '
        'txtCBM8
        '
        Me.txtCBM8.Location = New System.Drawing.Point(556, 330)
        Me.txtCBM8.Name = "txtCBM8"
        Me.txtCBM8.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM8.TabIndex = 50
        Me.txtCBM8.Visible = False
        '
        'txtsoKg9
        '
        Me.txtsoKg9.Location = New System.Drawing.Point(492, 355)
        Me.txtsoKg9.Name = "txtsoKg9"
        Me.txtsoKg9.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg9.TabIndex = 55
        Me.txtsoKg9.Visible = False
        '
        'txtsoKg8
        '
        Me.txtsoKg8.Location = New System.Drawing.Point(492, 330)
        Me.txtsoKg8.Name = "txtsoKg8"
        Me.txtsoKg8.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg8.TabIndex = 49
        Me.txtsoKg8.Visible = False
        '
        'txtsoKien9
        '
        Me.txtsoKien9.Location = New System.Drawing.Point(330, 354)
        Me.txtsoKien9.Name = "txtsoKien9"
        Me.txtsoKien9.Size = New System.Drawing.Size(64, 20)
        Me.txtsoKien9.TabIndex = 54
        Me.txtsoKien9.Visible = False
        '
        'txtsoKien8
        '
        Me.txtsoKien8.Location = New System.Drawing.Point(330, 330)
        Me.txtsoKien8.Name = "txtsoKien8"
        Me.txtsoKien8.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien8.TabIndex = 48
        Me.txtsoKien8.Visible = False
        '
        'txtSeal9
        '
        Me.txtSeal9.Location = New System.Drawing.Point(258, 353)
        Me.txtSeal9.Name = "txtSeal9"
        Me.txtSeal9.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal9.TabIndex = 53
        Me.txtSeal9.Visible = False
        '
        'txtSeal8
        '
        Me.txtSeal8.Location = New System.Drawing.Point(258, 330)
        Me.txtSeal8.Name = "txtSeal8"
        Me.txtSeal8.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal8.TabIndex = 47
        Me.txtSeal8.Visible = False
        '
        'txtContainerNo9
        '
        Me.txtContainerNo9.Location = New System.Drawing.Point(17, 354)
        Me.txtContainerNo9.Name = "txtContainerNo9"
        Me.txtContainerNo9.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo9.TabIndex = 51
        Me.txtContainerNo9.Visible = False
        '
        'txtContainerNo8
        '
        Me.txtContainerNo8.Location = New System.Drawing.Point(17, 330)
        Me.txtContainerNo8.Name = "txtContainerNo8"
        Me.txtContainerNo8.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo8.TabIndex = 45
        Me.txtContainerNo8.Visible = False
        '
        'txtCBM7
        '
        Me.txtCBM7.Location = New System.Drawing.Point(556, 317)
        Me.txtCBM7.Name = "txtCBM7"
        Me.txtCBM7.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM7.TabIndex = 44
        Me.txtCBM7.Visible = False
        '
        'txtCBM6
        '
        Me.txtCBM6.Location = New System.Drawing.Point(556, 307)
        Me.txtCBM6.Name = "txtCBM6"
        Me.txtCBM6.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM6.TabIndex = 38
        Me.txtCBM6.Visible = False
        '
        'txtCBM5
        '
        Me.txtCBM5.Location = New System.Drawing.Point(556, 281)
        Me.txtCBM5.Name = "txtCBM5"
        Me.txtCBM5.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM5.TabIndex = 32
        Me.txtCBM5.Visible = False
        '
        'txtCBM4
        '
        Me.txtCBM4.Location = New System.Drawing.Point(556, 227)
        Me.txtCBM4.Name = "txtCBM4"
        Me.txtCBM4.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM4.TabIndex = 26
        Me.txtCBM4.Visible = False
        '
        'txtCBM3
        '
        Me.txtCBM3.Location = New System.Drawing.Point(556, 201)
        Me.txtCBM3.Name = "txtCBM3"
        Me.txtCBM3.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM3.TabIndex = 20
        Me.txtCBM3.Visible = False
        '
        'txtCBM2
        '
        Me.txtCBM2.Location = New System.Drawing.Point(556, 175)
        Me.txtCBM2.Name = "txtCBM2"
        Me.txtCBM2.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM2.TabIndex = 14
        Me.txtCBM2.Visible = False
        '
        'txtsoKg7
        '
        Me.txtsoKg7.Location = New System.Drawing.Point(492, 317)
        Me.txtsoKg7.Name = "txtsoKg7"
        Me.txtsoKg7.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg7.TabIndex = 43
        Me.txtsoKg7.Visible = False
        '
        'txtsoKg6
        '
        Me.txtsoKg6.Location = New System.Drawing.Point(492, 307)
        Me.txtsoKg6.Name = "txtsoKg6"
        Me.txtsoKg6.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg6.TabIndex = 37
        Me.txtsoKg6.Visible = False
        '
        'txtsoKg5
        '
        Me.txtsoKg5.Location = New System.Drawing.Point(492, 281)
        Me.txtsoKg5.Name = "txtsoKg5"
        Me.txtsoKg5.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg5.TabIndex = 31
        Me.txtsoKg5.Visible = False
        '
        'txtsoKg4
        '
        Me.txtsoKg4.Location = New System.Drawing.Point(492, 226)
        Me.txtsoKg4.Name = "txtsoKg4"
        Me.txtsoKg4.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg4.TabIndex = 25
        Me.txtsoKg4.Visible = False
        '
        'txtsoKg3
        '
        Me.txtsoKg3.Location = New System.Drawing.Point(492, 201)
        Me.txtsoKg3.Name = "txtsoKg3"
        Me.txtsoKg3.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg3.TabIndex = 19
        Me.txtsoKg3.Visible = False
        '
        'txtsoKg2
        '
        Me.txtsoKg2.Location = New System.Drawing.Point(492, 175)
        Me.txtsoKg2.Name = "txtsoKg2"
        Me.txtsoKg2.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg2.TabIndex = 13
        Me.txtsoKg2.Visible = False
        '
        'txtsoKien7
        '
        Me.txtsoKien7.Location = New System.Drawing.Point(330, 317)
        Me.txtsoKien7.Name = "txtsoKien7"
        Me.txtsoKien7.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien7.TabIndex = 42
        Me.txtsoKien7.Visible = False
        '
        'txtsoKien6
        '
        Me.txtsoKien6.Location = New System.Drawing.Point(330, 307)
        Me.txtsoKien6.Name = "txtsoKien6"
        Me.txtsoKien6.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien6.TabIndex = 36
        Me.txtsoKien6.Visible = False
        '
        'txtsoKien5
        '
        Me.txtsoKien5.Location = New System.Drawing.Point(330, 281)
        Me.txtsoKien5.Name = "txtsoKien5"
        Me.txtsoKien5.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien5.TabIndex = 30
        Me.txtsoKien5.Visible = False
        '
        'txtsoKien4
        '
        Me.txtsoKien4.Location = New System.Drawing.Point(330, 226)
        Me.txtsoKien4.Name = "txtsoKien4"
        Me.txtsoKien4.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien4.TabIndex = 24
        Me.txtsoKien4.Visible = False
        '
        'txtsoKien3
        '
        Me.txtsoKien3.Location = New System.Drawing.Point(330, 201)
        Me.txtsoKien3.Name = "txtsoKien3"
        Me.txtsoKien3.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien3.TabIndex = 18
        Me.txtsoKien3.Visible = False
        '
        'txtsoKien2
        '
        Me.txtsoKien2.Location = New System.Drawing.Point(330, 175)
        Me.txtsoKien2.Name = "txtsoKien2"
        Me.txtsoKien2.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien2.TabIndex = 12
        Me.txtsoKien2.Visible = False
        '
        'txtSeal7
        '
        Me.txtSeal7.Location = New System.Drawing.Point(258, 317)
        Me.txtSeal7.Name = "txtSeal7"
        Me.txtSeal7.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal7.TabIndex = 41
        Me.txtSeal7.Visible = False
        '
        'txtSeal6
        '
        Me.txtSeal6.Location = New System.Drawing.Point(258, 307)
        Me.txtSeal6.Name = "txtSeal6"
        Me.txtSeal6.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal6.TabIndex = 35
        Me.txtSeal6.Visible = False
        '
        'txtSeal5
        '
        Me.txtSeal5.Location = New System.Drawing.Point(258, 281)
        Me.txtSeal5.Name = "txtSeal5"
        Me.txtSeal5.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal5.TabIndex = 29
        Me.txtSeal5.Visible = False
        '
        'txtSeal3
        '
        Me.txtSeal3.Location = New System.Drawing.Point(258, 201)
        Me.txtSeal3.Name = "txtSeal3"
        Me.txtSeal3.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal3.TabIndex = 17
        Me.txtSeal3.Visible = False
        '
        'txtSeal2
        '
        Me.txtSeal2.Location = New System.Drawing.Point(258, 175)
        Me.txtSeal2.Name = "txtSeal2"
        Me.txtSeal2.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal2.TabIndex = 11
        Me.txtSeal2.Visible = False
        '
        'txtContainerNo7
        '
        Me.txtContainerNo7.Location = New System.Drawing.Point(17, 317)
        Me.txtContainerNo7.Name = "txtContainerNo7"
        Me.txtContainerNo7.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo7.TabIndex = 39
        Me.txtContainerNo7.Visible = False
        '
        'txtContainerNo6
        '
        Me.txtContainerNo6.Location = New System.Drawing.Point(17, 307)
        Me.txtContainerNo6.Name = "txtContainerNo6"
        Me.txtContainerNo6.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo6.TabIndex = 33
        Me.txtContainerNo6.Visible = False
        '
        'txtContainerNo5
        '
        Me.txtContainerNo5.Location = New System.Drawing.Point(17, 281)
        Me.txtContainerNo5.Name = "txtContainerNo5"
        Me.txtContainerNo5.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo5.TabIndex = 27
        Me.txtContainerNo5.Visible = False
        '
        'txtSeal4
        '
        Me.txtSeal4.Location = New System.Drawing.Point(258, 227)
        Me.txtSeal4.Name = "txtSeal4"
        Me.txtSeal4.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal4.TabIndex = 23
        Me.txtSeal4.Visible = False
        '
        'txtContainerNo4
        '
        Me.txtContainerNo4.Location = New System.Drawing.Point(17, 227)
        Me.txtContainerNo4.Name = "txtContainerNo4"
        Me.txtContainerNo4.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo4.TabIndex = 21
        Me.txtContainerNo4.Visible = False
        '
        'txtContainerNo3
        '
        Me.txtContainerNo3.Location = New System.Drawing.Point(17, 201)
        Me.txtContainerNo3.Name = "txtContainerNo3"
        Me.txtContainerNo3.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo3.TabIndex = 15
        Me.txtContainerNo3.Visible = False
        '
        'txtContainerNo2
        '
        Me.txtContainerNo2.Location = New System.Drawing.Point(17, 175)
        Me.txtContainerNo2.Name = "txtContainerNo2"
        Me.txtContainerNo2.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo2.TabIndex = 9
        Me.txtContainerNo2.Visible = False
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
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(17, 76)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(730, 50)
        Me.txtDescription.TabIndex = 1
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
        'txtShippingMarks
        '
        Me.txtShippingMarks.Location = New System.Drawing.Point(17, 25)
        Me.txtShippingMarks.Multiline = True
        Me.txtShippingMarks.Name = "txtShippingMarks"
        Me.txtShippingMarks.Size = New System.Drawing.Size(377, 31)
        Me.txtShippingMarks.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label169)
        Me.TabPage4.Controls.Add(Me.txtsumSelect)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.cboquotationNo)
        Me.TabPage4.Controls.Add(Me.Button22)
        Me.TabPage4.Controls.Add(Me.Button21)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.txtNoDebit)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.txtpricenotaxvnddebit)
        Me.TabPage4.Controls.Add(Me.Label246)
        Me.TabPage4.Controls.Add(Me.txtinvoicenodebit)
        Me.TabPage4.Controls.Add(Me.txtinvoicedebit)
        Me.TabPage4.Controls.Add(Me.chkpaydebit)
        Me.TabPage4.Controls.Add(Me.txtpricetaxdebit)
        Me.TabPage4.Controls.Add(Me.Label245)
        Me.TabPage4.Controls.Add(Me.cmdcancel_debit)
        Me.TabPage4.Controls.Add(Me.cmdok_debit)
        Me.TabPage4.Controls.Add(Me.cmdnguocdebit)
        Me.TabPage4.Controls.Add(Me.Label230)
        Me.TabPage4.Controls.Add(Me.txtexdebit)
        Me.TabPage4.Controls.Add(Me.Label231)
        Me.TabPage4.Controls.Add(Me.Label232)
        Me.TabPage4.Controls.Add(Me.chkosdebit)
        Me.TabPage4.Controls.Add(Me.Label234)
        Me.TabPage4.Controls.Add(Me.Label235)
        Me.TabPage4.Controls.Add(Me.txtunitpricedebit)
        Me.TabPage4.Controls.Add(Me.Label236)
        Me.TabPage4.Controls.Add(Me.txtquantitydebit)
        Me.TabPage4.Controls.Add(Me.txtremarksdebit)
        Me.TabPage4.Controls.Add(Me.txtpricedebit)
        Me.TabPage4.Controls.Add(Me.cbocusdebit)
        Me.TabPage4.Controls.Add(Me.txttaxdebit)
        Me.TabPage4.Controls.Add(Me.txtunitdebit)
        Me.TabPage4.Controls.Add(Me.cboitemdebit)
        Me.TabPage4.Controls.Add(Me.Label237)
        Me.TabPage4.Controls.Add(Me.Label238)
        Me.TabPage4.Controls.Add(Me.Label239)
        Me.TabPage4.Controls.Add(Me.Label240)
        Me.TabPage4.Controls.Add(Me.txtpricenotaxdebit)
        Me.TabPage4.Controls.Add(Me.Label241)
        Me.TabPage4.Controls.Add(Me.Label242)
        Me.TabPage4.Controls.Add(Me.txtcurrdebit)
        Me.TabPage4.Controls.Add(Me.Label243)
        Me.TabPage4.Controls.Add(Me.Label244)
        Me.TabPage4.Controls.Add(Me.dgddebitGrid)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage4.TabIndex = 14
        Me.TabPage4.Text = "Debit Grid"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(307, 19)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(98, 13)
        Me.Label73.TabIndex = 506
        Me.Label73.Text = "Quotation (SI) No. :"
        '
        'cboquotationNo
        '
        Me.cboquotationNo.DropDownWidth = 300
        Me.cboquotationNo.FormattingEnabled = True
        Me.cboquotationNo.Location = New System.Drawing.Point(409, 16)
        Me.cboquotationNo.Name = "cboquotationNo"
        Me.cboquotationNo.Size = New System.Drawing.Size(151, 21)
        Me.cboquotationNo.TabIndex = 505
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(567, 14)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(88, 23)
        Me.Button22.TabIndex = 504
        Me.Button22.Text = "get (Quotation)"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(811, 324)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.TabIndex = 503
        Me.Button21.Text = "Copy Credit"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(11, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 13)
        Me.Label48.TabIndex = 502
        Me.Label48.Text = "No. Debit :"
        '
        'txtNoDebit
        '
        Me.txtNoDebit.BackColor = System.Drawing.Color.PowderBlue
        Me.txtNoDebit.Location = New System.Drawing.Point(76, 16)
        Me.txtNoDebit.Name = "txtNoDebit"
        Me.txtNoDebit.Size = New System.Drawing.Size(189, 20)
        Me.txtNoDebit.TabIndex = 501
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(20, 304)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 26)
        Me.Label66.TabIndex = 497
        Me.Label66.Text = "Paid on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " behalf :"
        '
        'txtpricenotaxvnddebit
        '
        Me.txtpricenotaxvnddebit.Location = New System.Drawing.Point(584, 277)
        Me.txtpricenotaxvnddebit.Name = "txtpricenotaxvnddebit"
        Me.txtpricenotaxvnddebit.Size = New System.Drawing.Size(113, 20)
        Me.txtpricenotaxvnddebit.TabIndex = 9
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(571, 256)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(105, 13)
        Me.Label246.TabIndex = 496
        Me.Label246.Text = "Price no Tax (VND) :"
        '
        'txtinvoicenodebit
        '
        Me.txtinvoicenodebit.Location = New System.Drawing.Point(264, 327)
        Me.txtinvoicenodebit.Name = "txtinvoicenodebit"
        Me.txtinvoicenodebit.Size = New System.Drawing.Size(169, 20)
        Me.txtinvoicenodebit.TabIndex = 16
        '
        'txtinvoicedebit
        '
        Me.txtinvoicedebit.Location = New System.Drawing.Point(101, 327)
        Me.txtinvoicedebit.Name = "txtinvoicedebit"
        Me.txtinvoicedebit.Size = New System.Drawing.Size(157, 20)
        Me.txtinvoicedebit.TabIndex = 15
        '
        'chkpaydebit
        '
        Me.chkpaydebit.AutoSize = True
        Me.chkpaydebit.Location = New System.Drawing.Point(72, 333)
        Me.chkpaydebit.Name = "chkpaydebit"
        Me.chkpaydebit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaydebit.TabIndex = 14
        Me.chkpaydebit.UseVisualStyleBackColor = True
        '
        'txtpricetaxdebit
        '
        Me.txtpricetaxdebit.Location = New System.Drawing.Point(742, 277)
        Me.txtpricetaxdebit.Name = "txtpricetaxdebit"
        Me.txtpricetaxdebit.Size = New System.Drawing.Size(122, 20)
        Me.txtpricetaxdebit.TabIndex = 11
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(743, 258)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(64, 13)
        Me.Label245.TabIndex = 491
        Me.Label245.Text = "Price (Tax) :"
        '
        'cmdcancel_debit
        '
        Me.cmdcancel_debit.Location = New System.Drawing.Point(892, 324)
        Me.cmdcancel_debit.Name = "cmdcancel_debit"
        Me.cmdcancel_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_debit.TabIndex = 18
        Me.cmdcancel_debit.Text = "Cancel"
        Me.cmdcancel_debit.UseVisualStyleBackColor = True
        '
        'cmdok_debit
        '
        Me.cmdok_debit.Location = New System.Drawing.Point(973, 324)
        Me.cmdok_debit.Name = "cmdok_debit"
        Me.cmdok_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_debit.TabIndex = 19
        Me.cmdok_debit.Text = "Ok"
        Me.cmdok_debit.UseVisualStyleBackColor = True
        '
        'cmdnguocdebit
        '
        Me.cmdnguocdebit.Location = New System.Drawing.Point(867, 275)
        Me.cmdnguocdebit.Name = "cmdnguocdebit"
        Me.cmdnguocdebit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguocdebit.TabIndex = 7
        Me.cmdnguocdebit.Text = "<"
        Me.cmdnguocdebit.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(536, 258)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(28, 13)
        Me.Label230.TabIndex = 486
        Me.Label230.Text = "Exc."
        '
        'txtexdebit
        '
        Me.txtexdebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtexdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexdebit.Location = New System.Drawing.Point(535, 277)
        Me.txtexdebit.Name = "txtexdebit"
        Me.txtexdebit.Size = New System.Drawing.Size(40, 20)
        Me.txtexdebit.TabIndex = 8
        Me.txtexdebit.Text = "1"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(263, 311)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(51, 13)
        Me.Label231.TabIndex = 485
        Me.Label231.Text = "Inv. No. :"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(98, 311)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(85, 13)
        Me.Label232.TabIndex = 484
        Me.Label232.Text = "Date Received :"
        '
        'chkosdebit
        '
        Me.chkosdebit.AutoSize = True
        Me.chkosdebit.Location = New System.Drawing.Point(48, 333)
        Me.chkosdebit.Name = "chkosdebit"
        Me.chkosdebit.Size = New System.Drawing.Size(15, 14)
        Me.chkosdebit.TabIndex = 13
        Me.chkosdebit.UseVisualStyleBackColor = True
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(69, 311)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(28, 13)
        Me.Label234.TabIndex = 482
        Me.Label234.Text = "Pay."
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(393, 259)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(59, 13)
        Me.Label235.TabIndex = 477
        Me.Label235.Text = "Unit Price :"
        '
        'txtunitpricedebit
        '
        Me.txtunitpricedebit.Location = New System.Drawing.Point(396, 278)
        Me.txtunitpricedebit.Name = "txtunitpricedebit"
        Me.txtunitpricedebit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricedebit.TabIndex = 5
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(362, 259)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(26, 13)
        Me.Label236.TabIndex = 476
        Me.Label236.Text = "Qty."
        '
        'txtquantitydebit
        '
        Me.txtquantitydebit.Location = New System.Drawing.Point(364, 278)
        Me.txtquantitydebit.Name = "txtquantitydebit"
        Me.txtquantitydebit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitydebit.TabIndex = 4
        '
        'txtremarksdebit
        '
        Me.txtremarksdebit.Location = New System.Drawing.Point(439, 327)
        Me.txtremarksdebit.Name = "txtremarksdebit"
        Me.txtremarksdebit.Size = New System.Drawing.Size(355, 20)
        Me.txtremarksdebit.TabIndex = 17
        '
        'txtpricedebit
        '
        Me.txtpricedebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricedebit.Location = New System.Drawing.Point(888, 276)
        Me.txtpricedebit.Name = "txtpricedebit"
        Me.txtpricedebit.Size = New System.Drawing.Size(160, 20)
        Me.txtpricedebit.TabIndex = 12
        '
        'cbocusdebit
        '
        Me.cbocusdebit.DropDownWidth = 400
        Me.cbocusdebit.FormattingEnabled = True
        Me.cbocusdebit.Location = New System.Drawing.Point(23, 279)
        Me.cbocusdebit.Name = "cbocusdebit"
        Me.cbocusdebit.Size = New System.Drawing.Size(137, 21)
        Me.cbocusdebit.TabIndex = 0
        '
        'txttaxdebit
        '
        Me.txttaxdebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txttaxdebit.Location = New System.Drawing.Point(703, 277)
        Me.txttaxdebit.Name = "txttaxdebit"
        Me.txttaxdebit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxdebit.TabIndex = 10
        '
        'txtunitdebit
        '
        Me.txtunitdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitdebit.Location = New System.Drawing.Point(331, 278)
        Me.txtunitdebit.Name = "txtunitdebit"
        Me.txtunitdebit.Size = New System.Drawing.Size(32, 20)
        Me.txtunitdebit.TabIndex = 3
        '
        'cboitemdebit
        '
        Me.cboitemdebit.DropDownWidth = 300
        Me.cboitemdebit.FormattingEnabled = True

    End Sub

End Class

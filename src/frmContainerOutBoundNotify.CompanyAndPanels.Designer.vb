Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.ForeColor = System.Drawing.Color.Blue
        Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label7.Location = New System.Drawing.Point(21, 66)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(68, 13)
        Label7.TabIndex = 280
        Label7.Text = "Oce.VoyNo :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ToolTip1.SetToolTip(Label7, "Ocean Vessel No")
        '
        'txtMotherSlot
        '
        txtMotherSlot.Enabled = False
        txtMotherSlot.Font = New System.Drawing.Font("Arial", 8.25!)
        txtMotherSlot.ForeColor = System.Drawing.Color.Blue
        txtMotherSlot.Location = New System.Drawing.Point(198, 90)
        txtMotherSlot.Name = "txtMotherSlot"
        txtMotherSlot.Size = New System.Drawing.Size(90, 20)
        txtMotherSlot.TabIndex = 30
        '
        'Label114
        '
        Label114.AutoSize = True
        Label114.BackColor = System.Drawing.Color.Transparent
        Label114.ForeColor = System.Drawing.Color.Blue
        Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label114.Location = New System.Drawing.Point(164, 94)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(31, 13)
        Label114.TabIndex = 276
        Label114.Text = "Slot :"
        Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMotherCapacity
        '
        txtMotherCapacity.Enabled = False
        txtMotherCapacity.Font = New System.Drawing.Font("Arial", 8.25!)
        txtMotherCapacity.ForeColor = System.Drawing.Color.Blue
        txtMotherCapacity.Location = New System.Drawing.Point(92, 90)
        txtMotherCapacity.Name = "txtMotherCapacity"
        txtMotherCapacity.Size = New System.Drawing.Size(65, 20)
        txtMotherCapacity.TabIndex = 29
        '
        'Label113
        '
        Label113.AutoSize = True
        Label113.BackColor = System.Drawing.Color.Transparent
        Label113.ForeColor = System.Drawing.Color.Blue
        Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label113.Location = New System.Drawing.Point(35, 92)
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(54, 13)
        Label113.TabIndex = 276
        Label113.Text = "Capacity :"
        Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDestination
        '
        cboDestination.ContextMenuStrip = Me.cxtDestination
        cboDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboDestination.FormattingEnabled = True
        cboDestination.Location = New System.Drawing.Point(121, 199)
        cboDestination.Name = "cboDestination"
        cboDestination.Size = New System.Drawing.Size(420, 26)
        cboDestination.TabIndex = 7
        '
        'cboPortOfUnLoading
        '
        cboPortOfUnLoading.ContextMenuStrip = Me.cxtPortUploading
        cboPortOfUnLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboPortOfUnLoading.FormattingEnabled = True
        cboPortOfUnLoading.Location = New System.Drawing.Point(121, 171)
        cboPortOfUnLoading.Name = "cboPortOfUnLoading"
        cboPortOfUnLoading.Size = New System.Drawing.Size(420, 26)
        cboPortOfUnLoading.TabIndex = 6
        '
        'lblPortOfUnLoading
        '
        lblPortOfUnLoading.AutoSize = True
        lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        lblPortOfUnLoading.ForeColor = System.Drawing.Color.Maroon
        lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblPortOfUnLoading.Location = New System.Drawing.Point(13, 175)
        lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        lblPortOfUnLoading.Size = New System.Drawing.Size(105, 13)
        lblPortOfUnLoading.TabIndex = 272
        lblPortOfUnLoading.Text = "Port Of Discharging :"
        lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ToolTip1.SetToolTip(lblPortOfUnLoading, "Cảng Dở Hàng (Port Of Discharge)")
        '
        'lblDestination
        '
        lblDestination.AutoSize = True
        lblDestination.BackColor = System.Drawing.Color.Transparent
        lblDestination.ForeColor = System.Drawing.Color.Maroon
        lblDestination.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblDestination.Location = New System.Drawing.Point(24, 203)
        lblDestination.Name = "lblDestination"
        lblDestination.Size = New System.Drawing.Size(94, 13)
        lblDestination.TabIndex = 275
        lblDestination.Text = "Final Destination  :"
        lblDestination.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ToolTip1.SetToolTip(lblDestination, "Đích Cuối Cùng")
        '
        'cboRepresentative
        '
        cboRepresentative.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboRepresentative.FormattingEnabled = True
        cboRepresentative.Location = New System.Drawing.Point(121, 115)
        cboRepresentative.Name = "cboRepresentative"
        cboRepresentative.Size = New System.Drawing.Size(420, 26)
        cboRepresentative.TabIndex = 4
        '
        'cboCommondity
        '
        cboCommondity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboCommondity.FormattingEnabled = True
        cboCommondity.Location = New System.Drawing.Point(121, 143)
        cboCommondity.Name = "cboCommondity"
        cboCommondity.Size = New System.Drawing.Size(420, 26)
        cboCommondity.TabIndex = 5
        '
        'cboCompany
        '
        cboCompany.ContextMenuStrip = Me.cxtCompany
        cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboCompany.FormattingEnabled = True
        cboCompany.Location = New System.Drawing.Point(121, 87)
        cboCompany.Name = "cboCompany"
        cboCompany.Size = New System.Drawing.Size(420, 26)
        cboCompany.TabIndex = 3
        '
        'cxtCompany
        '
        Me.cxtCompany.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuComPany})
        Me.cxtCompany.Name = "cxtCompany"
        Me.cxtCompany.Size = New System.Drawing.Size(110, 26)
        '
        'smnuComPany
        '
        Me.smnuComPany.Name = "smnuComPany"
        Me.smnuComPany.Size = New System.Drawing.Size(109, 22)
        Me.smnuComPany.Text = "Search"
        '
        'txtServiceContract
        '
        txtServiceContract.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtServiceContract.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtServiceContract.ForeColor = System.Drawing.Color.Blue
        txtServiceContract.Location = New System.Drawing.Point(648, 14)
        txtServiceContract.Name = "txtServiceContract"
        txtServiceContract.Size = New System.Drawing.Size(180, 24)
        txtServiceContract.TabIndex = 11
        '
        'txtBookingNo
        '
        txtBookingNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtBookingNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBookingNo.ForeColor = System.Drawing.Color.Blue
        txtBookingNo.Location = New System.Drawing.Point(121, 13)
        txtBookingNo.Name = "txtBookingNo"
        txtBookingNo.Size = New System.Drawing.Size(120, 24)
        txtBookingNo.TabIndex = 1
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(565, 18)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(77, 13)
        Label3.TabIndex = 711
        Label3.Text = "Code/SC No. :"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ToolTip1.SetToolTip(Label3, "Số hợp đồng")
        '
        'Label144
        '
        Label144.AutoSize = True
        Label144.ForeColor = System.Drawing.Color.Maroon
        Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label144.Location = New System.Drawing.Point(423, 19)
        Label144.Name = "Label144"
        Label144.Size = New System.Drawing.Size(71, 13)
        Label144.TabIndex = 711
        Label144.Text = "File/Ref No. :"
        Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingNo
        '
        lblBookingNo.AutoSize = True
        lblBookingNo.ForeColor = System.Drawing.Color.Maroon
        lblBookingNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblBookingNo.Location = New System.Drawing.Point(46, 17)
        lblBookingNo.Name = "lblBookingNo"
        lblBookingNo.Size = New System.Drawing.Size(72, 13)
        lblBookingNo.TabIndex = 711
        lblBookingNo.Text = "Booking No. :"
        lblBookingNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ToolTip1.SetToolTip(lblBookingNo, "Số Booking")
        '
        'Label101
        '
        Label101.AutoSize = True
        Label101.ForeColor = System.Drawing.Color.Maroon
        Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label101.Location = New System.Drawing.Point(54, 146)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(64, 13)
        Label101.TabIndex = 811
        Label101.Text = "Commodity :"
        Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcompany
        '
        lblcompany.AutoSize = True
        lblcompany.ForeColor = System.Drawing.Color.Maroon
        lblcompany.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblcompany.Location = New System.Drawing.Point(20, 91)
        lblcompany.Name = "lblcompany"
        lblcompany.Size = New System.Drawing.Size(99, 13)
        lblcompany.TabIndex = 811
        lblcompany.Text = "Booking Company :"
        lblcompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ToolTip1.SetToolTip(lblcompany, "Công Ty")
        '
        'txtServiceFeeder
        '
        txtServiceFeeder.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtServiceFeeder.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtServiceFeeder.ForeColor = System.Drawing.Color.Blue
        txtServiceFeeder.Location = New System.Drawing.Point(121, 227)
        txtServiceFeeder.MaxLength = 10
        txtServiceFeeder.Name = "txtServiceFeeder"
        txtServiceFeeder.Size = New System.Drawing.Size(119, 24)
        txtServiceFeeder.TabIndex = 8
        '
        'Label143
        '
        Label143.AutoSize = True
        Label143.ForeColor = System.Drawing.Color.Maroon
        Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label143.Location = New System.Drawing.Point(40, 257)
        Label143.Name = "Label143"
        Label143.Size = New System.Drawing.Size(78, 13)
        Label143.TabIndex = 911
        Label143.Text = "Shipping lines :"
        Label143.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.ForeColor = System.Drawing.Color.Blue
        Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label23.Location = New System.Drawing.Point(31, 231)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(88, 13)
        Label23.TabIndex = 911
        Label23.Text = "Service Feeder  :"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRepresentative
        '
        lblRepresentative.AutoSize = True
        lblRepresentative.ForeColor = System.Drawing.Color.Maroon
        lblRepresentative.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblRepresentative.Location = New System.Drawing.Point(59, 118)
        lblRepresentative.Name = "lblRepresentative"
        lblRepresentative.Size = New System.Drawing.Size(60, 13)
        lblRepresentative.TabIndex = 911
        lblRepresentative.Text = "Full Name :"
        lblRepresentative.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ToolTip1.SetToolTip(lblRepresentative, "Ngừơi Đại Diện ")
        '
        'grpDelayBooking
        '
        grpDelayBooking.Controls.Add(Me.cboNextVessel)
        grpDelayBooking.Controls.Add(Me.cmdOkDelay)
        grpDelayBooking.Controls.Add(Me.cmdCancelDelay)
        grpDelayBooking.Controls.Add(Me.Label110)
        grpDelayBooking.Location = New System.Drawing.Point(178, 218)
        grpDelayBooking.Name = "grpDelayBooking"
        grpDelayBooking.Size = New System.Drawing.Size(386, 99)
        grpDelayBooking.TabIndex = 288
        grpDelayBooking.TabStop = False
        grpDelayBooking.Text = "Select Next Vsl,VoyNo"
        '
        'cboNextVessel
        '
        Me.cboNextVessel.FormattingEnabled = True
        Me.cboNextVessel.Location = New System.Drawing.Point(79, 26)
        Me.cboNextVessel.Name = "cboNextVessel"
        Me.cboNextVessel.Size = New System.Drawing.Size(272, 21)
        Me.cboNextVessel.TabIndex = 2
        '
        'cmdOkDelay
        '
        Me.cmdOkDelay.Location = New System.Drawing.Point(294, 68)
        Me.cmdOkDelay.Name = "cmdOkDelay"
        Me.cmdOkDelay.Size = New System.Drawing.Size(75, 23)
        Me.cmdOkDelay.TabIndex = 1
        Me.cmdOkDelay.Text = "&Ok"
        Me.cmdOkDelay.UseVisualStyleBackColor = True
        '
        'cmdCancelDelay
        '
        Me.cmdCancelDelay.Location = New System.Drawing.Point(204, 68)
        Me.cmdCancelDelay.Name = "cmdCancelDelay"
        Me.cmdCancelDelay.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelDelay.TabIndex = 1
        Me.cmdCancelDelay.Text = "&Cancel"
        Me.cmdCancelDelay.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(8, 29)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(69, 13)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "Next Vessel :"
        '
        'fraCopyPaste
        '
        fraCopyPaste.Controls.Add(Me.GroupBox10)
        fraCopyPaste.Controls.Add(Me.GroupBox9)
        fraCopyPaste.Controls.Add(Me.cmdCancelCopyPaste)
        fraCopyPaste.Controls.Add(Me.cmdOkCopyPaste)
        fraCopyPaste.Controls.Add(Me.txtNewBookingNo)
        fraCopyPaste.Controls.Add(Me.txtOldBookingNo)
        fraCopyPaste.Controls.Add(Me.Label45)
        fraCopyPaste.Controls.Add(Me.Label44)
        fraCopyPaste.ForeColor = System.Drawing.Color.Maroon
        fraCopyPaste.Location = New System.Drawing.Point(55, 93)
        fraCopyPaste.Name = "fraCopyPaste"
        fraCopyPaste.Size = New System.Drawing.Size(277, 121)
        fraCopyPaste.TabIndex = 268
        fraCopyPaste.TabStop = False
        fraCopyPaste.Text = "Paste Confirm"
        fraCopyPaste.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.GroupBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(206, 36)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(344, 100)
        Me.GroupBox10.TabIndex = 269
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt40RH)
        Me.GroupBox1.Controls.Add(Me.txt45HC)
        Me.GroupBox1.Controls.Add(Me.txt40HC)
        Me.GroupBox1.Controls.Add(Me.txt40RF)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txt20RF)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.TXT40GP)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txt20GP)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity40RH)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity45HC)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity40HC)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity40RF)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity20RF)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity40GP)
        Me.GroupBox1.Controls.Add(Me.txtQuanTity20gp)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 113)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order Container"
        '
        'txt40RH
        '
        Me.txt40RH.Enabled = False
        Me.txt40RH.Location = New System.Drawing.Point(260, 88)
        Me.txt40RH.Name = "txt40RH"
        Me.txt40RH.ReadOnly = True
        Me.txt40RH.Size = New System.Drawing.Size(39, 20)
        Me.txt40RH.TabIndex = 33
        Me.txt40RH.Text = "40RH"
        '
        'txt45HC
        '
        Me.txt45HC.Enabled = False
        Me.txt45HC.Location = New System.Drawing.Point(112, 64)
        Me.txt45HC.Name = "txt45HC"
        Me.txt45HC.ReadOnly = True
        Me.txt45HC.Size = New System.Drawing.Size(39, 20)
        Me.txt45HC.TabIndex = 32
        Me.txt45HC.Text = "45HC"
        '
        'txt40HC
        '
        Me.txt40HC.Enabled = False
        Me.txt40HC.Location = New System.Drawing.Point(260, 64)
        Me.txt40HC.Name = "txt40HC"
        Me.txt40HC.ReadOnly = True
        Me.txt40HC.Size = New System.Drawing.Size(39, 20)
        Me.txt40HC.TabIndex = 34
        Me.txt40HC.Text = "40HC"
        '
        'txt40RF
        '
        Me.txt40RF.Enabled = False
        Me.txt40RF.Location = New System.Drawing.Point(260, 38)
        Me.txt40RF.Name = "txt40RF"
        Me.txt40RF.ReadOnly = True
        Me.txt40RF.Size = New System.Drawing.Size(39, 20)
        Me.txt40RF.TabIndex = 37
        Me.txt40RF.Text = "40RF"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(171, 91)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 13)
        Me.Label42.TabIndex = 24
        Me.Label42.Text = "Quantity :"
        '
        'txt20RF
        '
        Me.txt20RF.Enabled = False
        Me.txt20RF.Location = New System.Drawing.Point(112, 38)
        Me.txt20RF.Name = "txt20RF"
        Me.txt20RF.ReadOnly = True
        Me.txt20RF.Size = New System.Drawing.Size(39, 20)
        Me.txt20RF.TabIndex = 36
        Me.txt20RF.Text = "20RF"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(21, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 13)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "Quantity :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(171, 67)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 13)
        Me.Label38.TabIndex = 19
        Me.Label38.Text = "Quantity :"
        '
        'TXT40GP
        '
        Me.TXT40GP.Enabled = False
        Me.TXT40GP.Location = New System.Drawing.Point(260, 13)
        Me.TXT40GP.Name = "TXT40GP"
        Me.TXT40GP.ReadOnly = True
        Me.TXT40GP.Size = New System.Drawing.Size(39, 20)
        Me.TXT40GP.TabIndex = 35
        Me.TXT40GP.Text = "40GP"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(171, 41)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 13)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "Quantity :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(21, 41)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "Quantity :"
        '
        'txt20GP
        '
        Me.txt20GP.Enabled = False
        Me.txt20GP.Location = New System.Drawing.Point(112, 13)
        Me.txt20GP.Name = "txt20GP"
        Me.txt20GP.ReadOnly = True
        Me.txt20GP.Size = New System.Drawing.Size(39, 20)
        Me.txt20GP.TabIndex = 38
        Me.txt20GP.Text = "20GP"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(171, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 13)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Quantity :"
        '
        'txtQuanTity40RH
        '
        Me.txtQuanTity40RH.Location = New System.Drawing.Point(225, 88)
        Me.txtQuanTity40RH.Name = "txtQuanTity40RH"
        Me.txtQuanTity40RH.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity40RH.TabIndex = 13
        '
        'txtQuanTity45HC
        '
        Me.txtQuanTity45HC.Location = New System.Drawing.Point(75, 64)
        Me.txtQuanTity45HC.Name = "txtQuanTity45HC"
        Me.txtQuanTity45HC.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity45HC.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(22, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 13)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Quantity :"
        '
        'txtQuanTity40HC
        '
        Me.txtQuanTity40HC.Location = New System.Drawing.Point(225, 64)
        Me.txtQuanTity40HC.Name = "txtQuanTity40HC"
        Me.txtQuanTity40HC.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity40HC.TabIndex = 11
        '
        'txtQuanTity40RF
        '
        Me.txtQuanTity40RF.Location = New System.Drawing.Point(224, 38)
        Me.txtQuanTity40RF.Name = "txtQuanTity40RF"
        Me.txtQuanTity40RF.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity40RF.TabIndex = 14
        '
        'txtQuanTity20RF
        '
        Me.txtQuanTity20RF.Location = New System.Drawing.Point(75, 38)
        Me.txtQuanTity20RF.Name = "txtQuanTity20RF"
        Me.txtQuanTity20RF.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity20RF.TabIndex = 17
        '
        'txtQuanTity40GP
        '
        Me.txtQuanTity40GP.Location = New System.Drawing.Point(224, 12)
        Me.txtQuanTity40GP.Name = "txtQuanTity40GP"
        Me.txtQuanTity40GP.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity40GP.TabIndex = 16
        '
        'txtQuanTity20gp
        '
        Me.txtQuanTity20gp.Location = New System.Drawing.Point(75, 13)
        Me.txtQuanTity20gp.Name = "txtQuanTity20gp"
        Me.txtQuanTity20gp.Size = New System.Drawing.Size(35, 20)
        Me.txtQuanTity20gp.TabIndex = 15
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox30)
        Me.GroupBox9.Controls.Add(Me.TextBox31)
        Me.GroupBox9.Controls.Add(Me.TextBox32)
        Me.GroupBox9.Controls.Add(Me.TextBox33)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.TextBox34)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.TextBox35)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.Label29)
        Me.GroupBox9.Controls.Add(Me.TextBox36)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.txt40RHBooking)
        Me.GroupBox9.Controls.Add(Me.txt45HCBooking)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.txt40HCBooking)
        Me.GroupBox9.Controls.Add(Me.txt40RFBooking)
        Me.GroupBox9.Controls.Add(Me.txt20RFBooking)
        Me.GroupBox9.Controls.Add(Me.txt40GPBooking)
        Me.GroupBox9.Controls.Add(Me.txt20GPBooking)
        Me.GroupBox9.Location = New System.Drawing.Point(48, 71)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(340, 113)
        Me.GroupBox9.TabIndex = 39
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Booking Container"
        '
        'TextBox30
        '
        Me.TextBox30.Enabled = False
        Me.TextBox30.Location = New System.Drawing.Point(264, 88)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(39, 20)
        Me.TextBox30.TabIndex = 33
        Me.TextBox30.Text = "40RH"
        '
        'TextBox31
        '
        Me.TextBox31.Enabled = False
        Me.TextBox31.Location = New System.Drawing.Point(116, 64)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(39, 20)
        Me.TextBox31.TabIndex = 32
        Me.TextBox31.Text = "45HC"
        '
        'TextBox32
        '
        Me.TextBox32.Enabled = False
        Me.TextBox32.Location = New System.Drawing.Point(264, 64)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(39, 20)
        Me.TextBox32.TabIndex = 34
        Me.TextBox32.Text = "40HC"
        '
        'TextBox33
        '
        Me.TextBox33.Enabled = False
        Me.TextBox33.Location = New System.Drawing.Point(264, 38)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(39, 20)
        Me.TextBox33.TabIndex = 37
        Me.TextBox33.Text = "40RF"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(175, 91)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Quantity :"
        '
        'TextBox34
        '
        Me.TextBox34.Enabled = False
        Me.TextBox34.Location = New System.Drawing.Point(116, 38)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(39, 20)
        Me.TextBox34.TabIndex = 36
        Me.TextBox34.Text = "20RF"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(25, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Quantity :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(175, 67)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Quantity :"
        '
        'TextBox35
        '
        Me.TextBox35.Enabled = False
        Me.TextBox35.Location = New System.Drawing.Point(264, 13)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(39, 20)
        Me.TextBox35.TabIndex = 35
        Me.TextBox35.Text = "40GP"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(175, 41)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "Quantity :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(25, 41)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(52, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Quantity :"
        '
        'TextBox36
        '
        Me.TextBox36.Enabled = False
        Me.TextBox36.Location = New System.Drawing.Point(116, 13)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(39, 20)
        Me.TextBox36.TabIndex = 38
        Me.TextBox36.Text = "20GP"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(175, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 13)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "Quantity :"
        '
        'txt40RHBooking
        '
        Me.txt40RHBooking.Location = New System.Drawing.Point(229, 88)
        Me.txt40RHBooking.Name = "txt40RHBooking"
        Me.txt40RHBooking.ReadOnly = True
        Me.txt40RHBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt40RHBooking.TabIndex = 13
        '
        'txt45HCBooking
        '
        Me.txt45HCBooking.Location = New System.Drawing.Point(79, 64)
        Me.txt45HCBooking.Name = "txt45HCBooking"
        Me.txt45HCBooking.ReadOnly = True
        Me.txt45HCBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt45HCBooking.TabIndex = 12
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(26, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 13)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Quantity :"
        '
        'txt40HCBooking
        '
        Me.txt40HCBooking.Location = New System.Drawing.Point(229, 64)
        Me.txt40HCBooking.Name = "txt40HCBooking"
        Me.txt40HCBooking.ReadOnly = True
        Me.txt40HCBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt40HCBooking.TabIndex = 11
        '
        'txt40RFBooking
        '
        Me.txt40RFBooking.Location = New System.Drawing.Point(228, 38)
        Me.txt40RFBooking.Name = "txt40RFBooking"
        Me.txt40RFBooking.ReadOnly = True
        Me.txt40RFBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt40RFBooking.TabIndex = 14
        '
        'txt20RFBooking
        '
        Me.txt20RFBooking.Location = New System.Drawing.Point(79, 38)
        Me.txt20RFBooking.Name = "txt20RFBooking"
        Me.txt20RFBooking.ReadOnly = True
        Me.txt20RFBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt20RFBooking.TabIndex = 17
        '
        'txt40GPBooking
        '
        Me.txt40GPBooking.Location = New System.Drawing.Point(228, 12)
        Me.txt40GPBooking.Name = "txt40GPBooking"
        Me.txt40GPBooking.ReadOnly = True
        Me.txt40GPBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt40GPBooking.TabIndex = 16
        '
        'txt20GPBooking
        '
        Me.txt20GPBooking.Location = New System.Drawing.Point(79, 13)
        Me.txt20GPBooking.Name = "txt20GPBooking"
        Me.txt20GPBooking.ReadOnly = True
        Me.txt20GPBooking.Size = New System.Drawing.Size(35, 20)
        Me.txt20GPBooking.TabIndex = 15
        '
        'cmdCancelCopyPaste
        '
        Me.cmdCancelCopyPaste.Location = New System.Drawing.Point(109, 86)
        Me.cmdCancelCopyPaste.Name = "cmdCancelCopyPaste"
        Me.cmdCancelCopyPaste.Size = New System.Drawing.Size(58, 20)
        Me.cmdCancelCopyPaste.TabIndex = 5
        Me.cmdCancelCopyPaste.Text = "&Cancel"
        Me.cmdCancelCopyPaste.UseVisualStyleBackColor = True
        '
        'cmdOkCopyPaste
        '
        Me.cmdOkCopyPaste.Location = New System.Drawing.Point(190, 86)
        Me.cmdOkCopyPaste.Name = "cmdOkCopyPaste"
        Me.cmdOkCopyPaste.Size = New System.Drawing.Size(58, 20)
        Me.cmdOkCopyPaste.TabIndex = 4
        Me.cmdOkCopyPaste.Text = "&Ok"
        Me.cmdOkCopyPaste.UseVisualStyleBackColor = True
        '
        'txtNewBookingNo
        '
        Me.txtNewBookingNo.Location = New System.Drawing.Point(97, 56)
        Me.txtNewBookingNo.Name = "txtNewBookingNo"
        Me.txtNewBookingNo.Size = New System.Drawing.Size(152, 20)
        Me.txtNewBookingNo.TabIndex = 3
        '
        'txtOldBookingNo
        '
        Me.txtOldBookingNo.Location = New System.Drawing.Point(97, 24)
        Me.txtOldBookingNo.Name = "txtOldBookingNo"
        Me.txtOldBookingNo.Size = New System.Drawing.Size(152, 20)
        Me.txtOldBookingNo.TabIndex = 2
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(2, 58)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(94, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "New Booking No :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(7, 27)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Old Booking No :"
        '
        'fraUpdate
        '
        fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        fraUpdate.Controls.Add(Me.tbcCongTy)
        fraUpdate.Controls.Add(Me.tbcContainer)
        fraUpdate.Controls.Add(Me.tbcGhiChu)
        fraUpdate.Controls.Add(Me.TabPage4)
        fraUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraUpdate.Location = New System.Drawing.Point(11, 231)
        fraUpdate.Name = "fraUpdate"
        fraUpdate.SelectedIndex = 0
        fraUpdate.ShowToolTips = True
        fraUpdate.Size = New System.Drawing.Size(1005, 338)
        fraUpdate.TabIndex = 5
        '
        'TabPage4
        '
        TabPage4.Controls.Add(Me.txtOTC)
        TabPage4.Controls.Add(Me.Label130)
        TabPage4.Controls.Add(Me.txtDFC)
        TabPage4.Controls.Add(Me.Label131)
        TabPage4.Controls.Add(Me.txtDFP)
        TabPage4.Controls.Add(Me.Label132)
        TabPage4.Controls.Add(Me.txtetdTS)
        TabPage4.Controls.Add(Me.Label157)
        TabPage4.Controls.Add(Me.txtvoy)
        TabPage4.Controls.Add(Me.Label155)
        TabPage4.Controls.Add(Me.txtconnvsl)
        TabPage4.Controls.Add(Me.Label156)
        TabPage4.Controls.Add(Me.txthbl)
        TabPage4.Controls.Add(Me.Label153)
        TabPage4.Controls.Add(Me.txtmbl)
        TabPage4.Controls.Add(Me.Label154)
        TabPage4.Controls.Add(Me.txtnotify)
        TabPage4.Controls.Add(Me.Label141)
        TabPage4.Controls.Add(Me.txtbr)
        TabPage4.Controls.Add(Me.Label139)
        TabPage4.Controls.Add(Me.txtsr)
        TabPage4.Controls.Add(Me.Label140)
        TabPage4.Controls.Add(Me.txtConsignee)
        TabPage4.Controls.Add(Me.Label138)
        TabPage4.Controls.Add(Me.txtshipper)
        TabPage4.Controls.Add(Me.Label137)
        TabPage4.Location = New System.Drawing.Point(4, 22)
        TabPage4.Name = "TabPage4"
        TabPage4.Padding = New System.Windows.Forms.Padding(3)
        TabPage4.Size = New System.Drawing.Size(997, 312)
        TabPage4.TabIndex = 3
        TabPage4.Text = "Others"
        TabPage4.UseVisualStyleBackColor = True
        '
        'txtetdTS
        '
        txtetdTS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtetdTS.Location = New System.Drawing.Point(522, 167)
        txtetdTS.Name = "txtetdTS"
        txtetdTS.Size = New System.Drawing.Size(101, 25)
        txtetdTS.TabIndex = 305
        '
        'Label157
        '
        Label157.AutoSize = True
        Label157.ForeColor = System.Drawing.Color.Blue
        Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label157.Location = New System.Drawing.Point(468, 174)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(52, 13)
        Label157.TabIndex = 306
        Label157.Text = "ETD TS :"
        Label157.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtvoy
        '
        txtvoy.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtvoy.Location = New System.Drawing.Point(367, 167)
        txtvoy.Name = "txtvoy"
        txtvoy.Size = New System.Drawing.Size(95, 25)
        txtvoy.TabIndex = 302
        '
        'Label155
        '
        Label155.AutoSize = True
        Label155.ForeColor = System.Drawing.Color.Blue
        Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label155.Location = New System.Drawing.Point(333, 174)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(31, 13)
        Label155.TabIndex = 304
        Label155.Text = "Voy :"
        Label155.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtconnvsl
        '
        txtconnvsl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtconnvsl.Location = New System.Drawing.Point(119, 166)
        txtconnvsl.Name = "txtconnvsl"
        txtconnvsl.Size = New System.Drawing.Size(198, 25)
        txtconnvsl.TabIndex = 301
        '
        'Label156
        '
        Label156.AutoSize = True
        Label156.ForeColor = System.Drawing.Color.Blue
        Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label156.Location = New System.Drawing.Point(50, 173)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(64, 13)
        Label156.TabIndex = 303
        Label156.Text = "Conn. VSL :"
        Label156.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txthbl
        '
        txthbl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txthbl.Location = New System.Drawing.Point(316, 136)
        txthbl.Name = "txthbl"
        txthbl.Size = New System.Drawing.Size(101, 25)
        txthbl.TabIndex = 298
        '
        'Label153
        '
        Label153.AutoSize = True
        Label153.ForeColor = System.Drawing.Color.Blue
        Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label153.Location = New System.Drawing.Point(241, 143)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(72, 13)
        Label153.TabIndex = 300
        Label153.Text = "HBL/HAWB :"
        Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmbl
        '
        txtmbl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtmbl.Location = New System.Drawing.Point(119, 135)
        txtmbl.Name = "txtmbl"
        txtmbl.Size = New System.Drawing.Size(102, 25)
        txtmbl.TabIndex = 297
        '
        'Label154
        '
        Label154.AutoSize = True
        Label154.ForeColor = System.Drawing.Color.Blue
        Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label154.Location = New System.Drawing.Point(40, 142)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(74, 13)
        Label154.TabIndex = 299
        Label154.Text = "MBL/MAWB :"
        Label154.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtnotify
        '
        txtnotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtnotify.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtnotify.Location = New System.Drawing.Point(119, 75)
        txtnotify.Name = "txtnotify"
        txtnotify.Size = New System.Drawing.Size(504, 25)
        txtnotify.TabIndex = 295
        '
        'Label141
        '
        Label141.AutoSize = True
        Label141.ForeColor = System.Drawing.Color.Blue
        Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label141.Location = New System.Drawing.Point(74, 82)
        Label141.Name = "Label141"
        Label141.Size = New System.Drawing.Size(40, 13)
        Label141.TabIndex = 296
        Label141.Text = "Notify :"
        Label141.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbr
        '
        txtbr.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtbr.Location = New System.Drawing.Point(317, 106)
        txtbr.Name = "txtbr"
        txtbr.Size = New System.Drawing.Size(101, 25)
        txtbr.TabIndex = 3
        '
        'Label139
        '
        Label139.AutoSize = True
        Label139.ForeColor = System.Drawing.Color.Blue
        Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label139.Location = New System.Drawing.Point(242, 113)
        Label139.Name = "Label139"
        Label139.Size = New System.Drawing.Size(57, 13)
        Label139.TabIndex = 294
        Label139.Text = "Buy Rate :"
        Label139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsr
        '
        txtsr.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtsr.Location = New System.Drawing.Point(120, 105)
        txtsr.Name = "txtsr"
        txtsr.Size = New System.Drawing.Size(102, 25)
        txtsr.TabIndex = 2
        '
        'Label140
        '
        Label140.AutoSize = True
        Label140.ForeColor = System.Drawing.Color.Blue
        Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label140.Location = New System.Drawing.Point(53, 112)
        Label140.Name = "Label140"
        Label140.Size = New System.Drawing.Size(60, 13)
        Label140.TabIndex = 292
        Label140.Text = "Sale Rate :"
        Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConsignee
        '
        txtConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtConsignee.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtConsignee.Location = New System.Drawing.Point(119, 45)
        txtConsignee.Name = "txtConsignee"
        txtConsignee.Size = New System.Drawing.Size(504, 25)
        txtConsignee.TabIndex = 1
        '
        'Label138
        '
        Label138.AutoSize = True
        Label138.ForeColor = System.Drawing.Color.Blue
        Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label138.Location = New System.Drawing.Point(51, 52)
        Label138.Name = "Label138"
        Label138.Size = New System.Drawing.Size(63, 13)
        Label138.TabIndex = 290
        Label138.Text = "Consignee :"
        Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtshipper
        '
        txtshipper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtshipper.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtshipper.Location = New System.Drawing.Point(118, 16)
        txtshipper.Name = "txtshipper"
        txtshipper.Size = New System.Drawing.Size(504, 25)
        txtshipper.TabIndex = 0
        '
        'Label137
        '
        Label137.AutoSize = True
        Label137.ForeColor = System.Drawing.Color.Blue
        Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label137.Location = New System.Drawing.Point(65, 23)
        Label137.Name = "Label137"
        Label137.Size = New System.Drawing.Size(49, 13)
        Label137.TabIndex = 288
        Label137.Text = "Shipper :"
        Label137.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        cmdCancel.Location = New System.Drawing.Point(377, 569)
        cmdCancel.Name = "cmdCancel"
        cmdCancel.Size = New System.Drawing.Size(77, 21)
        cmdCancel.TabIndex = 58
        cmdCancel.Text = "&Cancel"
        cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        cmdOK.Location = New System.Drawing.Point(231, 569)
        cmdOK.Name = "cmdOK"
        cmdOK.Size = New System.Drawing.Size(77, 21)
        cmdOK.TabIndex = 57
        cmdOK.Text = "&OK"
        cmdOK.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        ToolTip1.AutomaticDelay = 5000000
        ToolTip1.AutoPopDelay = 5000000
        ToolTip1.InitialDelay = 50
        ToolTip1.ReshowDelay = 50
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.ForeColor = System.Drawing.Color.Blue
        Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label46.Location = New System.Drawing.Point(45, 138)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(88, 13)
        Label46.TabIndex = 9
        Label46.Text = "Representative  :"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ToolTip1.SetToolTip(Label46, "Ngừơi Đại Diện ")
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.BackColor = System.Drawing.Color.Transparent
        Label52.ForeColor = System.Drawing.Color.Blue
        Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label52.Location = New System.Drawing.Point(453, 44)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(66, 13)
        Label52.TabIndex = 21
        Label52.Text = "Contact Us :"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ToolTip1.SetToolTip(Label52, "Để biết thêm thông tin xin liên hệ")
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.ForeColor = System.Drawing.Color.Blue
        Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label54.Location = New System.Drawing.Point(456, 100)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(62, 13)
        Label54.TabIndex = 19
        Label54.Text = "Sale Code :"
        Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub


End Class

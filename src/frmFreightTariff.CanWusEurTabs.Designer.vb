Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.AUStxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.AUStxt20GP.Name = "AUStxt20GP"
        Me.AUStxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt20GP.TabIndex = 0
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(172, 107)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(64, 13)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "POD Code :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(31, 106)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(62, 13)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "POL Code :"
        '
        'AUSdtpDate
        '
        Me.AUSdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.AUSdtpDate.Name = "AUSdtpDate"
        Me.AUSdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.AUSdtpDate.TabIndex = 1
        '
        'AUStxtPOD
        '
        Me.AUStxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AUStxtPOD.Location = New System.Drawing.Point(238, 104)
        Me.AUStxtPOD.MaxLength = 5
        Me.AUStxtPOD.Name = "AUStxtPOD"
        Me.AUStxtPOD.Size = New System.Drawing.Size(58, 20)
        Me.AUStxtPOD.TabIndex = 3
        '
        'AUStxtPOL
        '
        Me.AUStxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AUStxtPOL.Location = New System.Drawing.Point(96, 104)
        Me.AUStxtPOL.MaxLength = 5
        Me.AUStxtPOL.Name = "AUStxtPOL"
        Me.AUStxtPOL.Size = New System.Drawing.Size(59, 20)
        Me.AUStxtPOL.TabIndex = 2
        '
        'AUStxtMarketCode
        '
        Me.AUStxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AUStxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.AUStxtMarketCode.Name = "AUStxtMarketCode"
        Me.AUStxtMarketCode.ReadOnly = True
        Me.AUStxtMarketCode.Size = New System.Drawing.Size(59, 20)
        Me.AUStxtMarketCode.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(57, 55)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(36, 13)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "Date :"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(19, 26)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(74, 13)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "Market Code :"
        '
        'cmdAUSCancel
        '
        Me.cmdAUSCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdAUSCancel.Name = "cmdAUSCancel"
        Me.cmdAUSCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdAUSCancel.TabIndex = 5
        Me.cmdAUSCancel.Text = "&Cancel"
        Me.cmdAUSCancel.UseVisualStyleBackColor = True
        '
        'cmdAUSOk
        '
        Me.cmdAUSOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdAUSOk.Name = "cmdAUSOk"
        Me.cmdAUSOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdAUSOk.TabIndex = 4
        Me.cmdAUSOk.Text = "&Ok"
        Me.cmdAUSOk.UseVisualStyleBackColor = True
        '
        'TabCan
        '
        Me.TabCan.Controls.Add(Me.dgdCAN)
        Me.TabCan.Controls.Add(Me.CANFraupdate)
        Me.TabCan.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabCan.Location = New System.Drawing.Point(4, 22)
        Me.TabCan.Name = "TabCan"
        Me.TabCan.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCan.Size = New System.Drawing.Size(883, 448)
        Me.TabCan.TabIndex = 2
        Me.TabCan.Text = "CAN"
        Me.TabCan.UseVisualStyleBackColor = True
        '
        'dgdCAN
        '
        Me.dgdCAN.AllowUserToAddRows = False
        Me.dgdCAN.AllowUserToDeleteRows = False
        Me.dgdCAN.AllowUserToOrderColumns = True
        Me.dgdCAN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCAN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCAN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CANFreightTariffID, Me.CANMarketCode, Me.CANDate, Me.CANDateExp, Me.CANPOL, Me.CANPOD, Me.CANTariffREF, Me.CANDateREF, Me.CANGP20, Me.CANGP40, Me.CANHC40, Me.CANHC45, Me.CANRF20, Me.CANRF40, Me.CANRH40, Me.CANUserID, Me.CANUpdateTime, Me.CANApprove})
        Me.dgdCAN.ContextMenuStrip = Me.ctmCAN
        Me.dgdCAN.Location = New System.Drawing.Point(0, 0)
        Me.dgdCAN.Name = "dgdCAN"
        Me.dgdCAN.ReadOnly = True
        Me.dgdCAN.Size = New System.Drawing.Size(882, 244)
        Me.dgdCAN.TabIndex = 6
        '
        'CANFreightTariffID
        '
        Me.CANFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.CANFreightTariffID.HeaderText = "FreightTariffID"
        Me.CANFreightTariffID.Name = "CANFreightTariffID"
        Me.CANFreightTariffID.ReadOnly = True
        Me.CANFreightTariffID.Visible = False
        '
        'CANMarketCode
        '
        Me.CANMarketCode.DataPropertyName = "MarketCode"
        Me.CANMarketCode.HeaderText = "Market Code"
        Me.CANMarketCode.Name = "CANMarketCode"
        Me.CANMarketCode.ReadOnly = True
        '
        'CANDate
        '
        Me.CANDate.DataPropertyName = "Date"
        Me.CANDate.HeaderText = "Date"
        Me.CANDate.Name = "CANDate"
        Me.CANDate.ReadOnly = True
        '
        'CANDateExp
        '
        Me.CANDateExp.DataPropertyName = "DateExp"
        Me.CANDateExp.HeaderText = "Date Exp"
        Me.CANDateExp.Name = "CANDateExp"
        Me.CANDateExp.ReadOnly = True
        '
        'CANPOL
        '
        Me.CANPOL.DataPropertyName = "POL"
        Me.CANPOL.HeaderText = "POL"
        Me.CANPOL.Name = "CANPOL"
        Me.CANPOL.ReadOnly = True
        '
        'CANPOD
        '
        Me.CANPOD.DataPropertyName = "POD"
        Me.CANPOD.HeaderText = "POD"
        Me.CANPOD.Name = "CANPOD"
        Me.CANPOD.ReadOnly = True
        '
        'CANTariffREF
        '
        Me.CANTariffREF.DataPropertyName = "TariffREF"
        Me.CANTariffREF.HeaderText = "Tariff REF"
        Me.CANTariffREF.Name = "CANTariffREF"
        Me.CANTariffREF.ReadOnly = True
        '
        'CANDateREF
        '
        Me.CANDateREF.DataPropertyName = "DateREF"
        Me.CANDateREF.HeaderText = "Date REF"
        Me.CANDateREF.Name = "CANDateREF"
        Me.CANDateREF.ReadOnly = True
        '
        'CANGP20
        '
        Me.CANGP20.DataPropertyName = "GP20"
        Me.CANGP20.HeaderText = "20GP"
        Me.CANGP20.Name = "CANGP20"
        Me.CANGP20.ReadOnly = True
        '
        'CANGP40
        '
        Me.CANGP40.DataPropertyName = "GP40"
        Me.CANGP40.HeaderText = "40GP"
        Me.CANGP40.Name = "CANGP40"
        Me.CANGP40.ReadOnly = True
        '
        'CANHC40
        '
        Me.CANHC40.DataPropertyName = "HC40"
        Me.CANHC40.HeaderText = "40HC"
        Me.CANHC40.Name = "CANHC40"
        Me.CANHC40.ReadOnly = True
        '
        'CANHC45
        '
        Me.CANHC45.DataPropertyName = "HC45"
        Me.CANHC45.HeaderText = "45HC"
        Me.CANHC45.Name = "CANHC45"
        Me.CANHC45.ReadOnly = True
        '
        'CANRF20
        '
        Me.CANRF20.DataPropertyName = "RF20"
        Me.CANRF20.HeaderText = "20RF"
        Me.CANRF20.Name = "CANRF20"
        Me.CANRF20.ReadOnly = True
        '
        'CANRF40
        '
        Me.CANRF40.DataPropertyName = "RF40"
        Me.CANRF40.HeaderText = "40RF"
        Me.CANRF40.Name = "CANRF40"
        Me.CANRF40.ReadOnly = True
        '
        'CANRH40
        '
        Me.CANRH40.DataPropertyName = "RH40"
        Me.CANRH40.HeaderText = "40RH"
        Me.CANRH40.Name = "CANRH40"
        Me.CANRH40.ReadOnly = True
        '
        'CANUserID
        '
        Me.CANUserID.DataPropertyName = "UserID"
        Me.CANUserID.HeaderText = "UserID"
        Me.CANUserID.Name = "CANUserID"
        Me.CANUserID.ReadOnly = True
        '
        'CANUpdateTime
        '
        Me.CANUpdateTime.DataPropertyName = "UpdateTime"
        Me.CANUpdateTime.HeaderText = "Update Time"
        Me.CANUpdateTime.Name = "CANUpdateTime"
        Me.CANUpdateTime.ReadOnly = True
        '
        'CANApprove
        '
        Me.CANApprove.DataPropertyName = "Approve"
        Me.CANApprove.HeaderText = "Approve"
        Me.CANApprove.Name = "CANApprove"
        Me.CANApprove.ReadOnly = True
        '
        'ctmCAN
        '
        Me.ctmCAN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CANExportEXCEL})
        Me.ctmCAN.Name = "ctmCAN"
        Me.ctmCAN.Size = New System.Drawing.Size(159, 26)
        '
        'CANExportEXCEL
        '
        Me.CANExportEXCEL.Name = "CANExportEXCEL"
        Me.CANExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.CANExportEXCEL.Text = "Export (EXCEL)"
        '
        'CANFraupdate
        '
        Me.CANFraupdate.Controls.Add(Me.Label199)
        Me.CANFraupdate.Controls.Add(Me.CANdtpDateREF)
        Me.CANFraupdate.Controls.Add(Me.Label200)
        Me.CANFraupdate.Controls.Add(Me.CANtxtTariffREF)
        Me.CANFraupdate.Controls.Add(Me.CANdtpDateExp)
        Me.CANFraupdate.Controls.Add(Me.Label115)
        Me.CANFraupdate.Controls.Add(Me.grpCANTariff)
        Me.CANFraupdate.Controls.Add(Me.Label43)
        Me.CANFraupdate.Controls.Add(Me.Label44)
        Me.CANFraupdate.Controls.Add(Me.CANdtpDate)
        Me.CANFraupdate.Controls.Add(Me.CANtxtPOD)
        Me.CANFraupdate.Controls.Add(Me.CANtxtPOL)
        Me.CANFraupdate.Controls.Add(Me.CANtxtMarketCode)
        Me.CANFraupdate.Controls.Add(Me.Label45)
        Me.CANFraupdate.Controls.Add(Me.Label46)
        Me.CANFraupdate.Controls.Add(Me.cmdCANCancel)
        Me.CANFraupdate.Controls.Add(Me.cmdCANOk)
        Me.CANFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CANFraupdate.Location = New System.Drawing.Point(3, 267)
        Me.CANFraupdate.Name = "CANFraupdate"
        Me.CANFraupdate.Size = New System.Drawing.Size(877, 178)
        Me.CANFraupdate.TabIndex = 5
        Me.CANFraupdate.TabStop = False
        Me.CANFraupdate.Text = "Update"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(34, 128)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(61, 13)
        Me.Label199.TabIndex = 22
        Me.Label199.Text = "Tariff REF :"
        '
        'CANdtpDateREF
        '
        Me.CANdtpDateREF.Location = New System.Drawing.Point(96, 151)
        Me.CANdtpDateREF.Name = "CANdtpDateREF"
        Me.CANdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.CANdtpDateREF.TabIndex = 21
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(36, 154)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(60, 13)
        Me.Label200.TabIndex = 20
        Me.Label200.Text = "Date REF :"
        '
        'CANtxtTariffREF
        '
        Me.CANtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CANtxtTariffREF.Location = New System.Drawing.Point(96, 128)
        Me.CANtxtTariffREF.MaxLength = 5
        Me.CANtxtTariffREF.Name = "CANtxtTariffREF"
        Me.CANtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.CANtxtTariffREF.TabIndex = 19
        '
        'CANdtpDateExp
        '
        Me.CANdtpDateExp.Location = New System.Drawing.Point(96, 79)
        Me.CANdtpDateExp.Name = "CANdtpDateExp"
        Me.CANdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.CANdtpDateExp.TabIndex = 12
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(36, 82)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(57, 13)
        Me.Label115.TabIndex = 11
        Me.Label115.Text = "Date Exp :"
        '
        'grpCANTariff
        '
        Me.grpCANTariff.Controls.Add(Me.Label36)
        Me.grpCANTariff.Controls.Add(Me.Label37)
        Me.grpCANTariff.Controls.Add(Me.Label38)
        Me.grpCANTariff.Controls.Add(Me.Label39)
        Me.grpCANTariff.Controls.Add(Me.Label40)
        Me.grpCANTariff.Controls.Add(Me.Label41)
        Me.grpCANTariff.Controls.Add(Me.Label42)
        Me.grpCANTariff.Controls.Add(Me.CANtxt40RH)
        Me.grpCANTariff.Controls.Add(Me.CANtxt40RF)
        Me.grpCANTariff.Controls.Add(Me.CANtxt20RF)
        Me.grpCANTariff.Controls.Add(Me.CANtxt45HC)
        Me.grpCANTariff.Controls.Add(Me.CANtxt40HC)
        Me.grpCANTariff.Controls.Add(Me.CANtxt40GP)
        Me.grpCANTariff.Controls.Add(Me.CANtxt20GP)
        Me.grpCANTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpCANTariff.Name = "grpCANTariff"
        Me.grpCANTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpCANTariff.TabIndex = 6
        Me.grpCANTariff.TabStop = False
        Me.grpCANTariff.Text = "Tariff"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(179, 75)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "40RH :"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(179, 49)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "40RF :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(179, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "20RF :"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(17, 101)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "45HC :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(17, 75)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 13)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "40HC :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(17, 46)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "40GP :"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(17, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "20GP :"
        '
        'CANtxt40RH
        '
        Me.CANtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.CANtxt40RH.Name = "CANtxt40RH"
        Me.CANtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt40RH.TabIndex = 6
        '
        'CANtxt40RF
        '
        Me.CANtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.CANtxt40RF.Name = "CANtxt40RF"
        Me.CANtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt40RF.TabIndex = 5
        '
        'CANtxt20RF
        '
        Me.CANtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.CANtxt20RF.Name = "CANtxt20RF"
        Me.CANtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt20RF.TabIndex = 4
        '
        'CANtxt45HC
        '
        Me.CANtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.CANtxt45HC.Name = "CANtxt45HC"
        Me.CANtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt45HC.TabIndex = 3
        '
        'CANtxt40HC
        '
        Me.CANtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.CANtxt40HC.Name = "CANtxt40HC"
        Me.CANtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt40HC.TabIndex = 2
        '
        'CANtxt40GP
        '
        Me.CANtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.CANtxt40GP.Name = "CANtxt40GP"
        Me.CANtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt40GP.TabIndex = 1
        '
        'CANtxt20GP
        '
        Me.CANtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.CANtxt20GP.Name = "CANtxt20GP"
        Me.CANtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.CANtxt20GP.TabIndex = 0
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(181, 107)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "POD Code :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(31, 104)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "POL Code :"
        '
        'CANdtpDate
        '
        Me.CANdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.CANdtpDate.Name = "CANdtpDate"
        Me.CANdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.CANdtpDate.TabIndex = 1
        '
        'CANtxtPOD
        '
        Me.CANtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CANtxtPOD.Location = New System.Drawing.Point(248, 102)
        Me.CANtxtPOD.MaxLength = 5
        Me.CANtxtPOD.Name = "CANtxtPOD"
        Me.CANtxtPOD.Size = New System.Drawing.Size(48, 20)
        Me.CANtxtPOD.TabIndex = 3
        '
        'CANtxtPOL
        '
        Me.CANtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CANtxtPOL.Location = New System.Drawing.Point(96, 102)
        Me.CANtxtPOL.MaxLength = 5
        Me.CANtxtPOL.Name = "CANtxtPOL"
        Me.CANtxtPOL.Size = New System.Drawing.Size(48, 20)
        Me.CANtxtPOL.TabIndex = 2
        '
        'CANtxtMarketCode
        '
        Me.CANtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CANtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.CANtxtMarketCode.Name = "CANtxtMarketCode"
        Me.CANtxtMarketCode.ReadOnly = True
        Me.CANtxtMarketCode.Size = New System.Drawing.Size(48, 20)
        Me.CANtxtMarketCode.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(57, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Date :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(19, 26)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(74, 13)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Market Code :"
        '
        'cmdCANCancel
        '
        Me.cmdCANCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdCANCancel.Name = "cmdCANCancel"
        Me.cmdCANCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCANCancel.TabIndex = 5
        Me.cmdCANCancel.Text = "&Cancel"
        Me.cmdCANCancel.UseVisualStyleBackColor = True
        '
        'cmdCANOk
        '
        Me.cmdCANOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdCANOk.Name = "cmdCANOk"
        Me.cmdCANOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdCANOk.TabIndex = 4
        Me.cmdCANOk.Text = "&Ok"
        Me.cmdCANOk.UseVisualStyleBackColor = True
        '
        'TabWUS
        '
        Me.TabWUS.Controls.Add(Me.dgdWUS)
        Me.TabWUS.Controls.Add(Me.WUSFraupdate)
        Me.TabWUS.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabWUS.Location = New System.Drawing.Point(4, 22)
        Me.TabWUS.Name = "TabWUS"
        Me.TabWUS.Padding = New System.Windows.Forms.Padding(3)
        Me.TabWUS.Size = New System.Drawing.Size(883, 448)
        Me.TabWUS.TabIndex = 1
        Me.TabWUS.Text = "WUS"
        Me.TabWUS.UseVisualStyleBackColor = True
        '
        'dgdWUS
        '
        Me.dgdWUS.AllowUserToAddRows = False
        Me.dgdWUS.AllowUserToDeleteRows = False
        Me.dgdWUS.AllowUserToOrderColumns = True
        Me.dgdWUS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdWUS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdWUS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.WUSFreightTariffID, Me.WUSMarketCode, Me.WUSDate, Me.WUSDateExp, Me.WUSPOL, Me.WUSPOD, Me.WUSTariffREF, Me.WUSDateREF, Me.WUSGP20, Me.WUSGP40, Me.WUSHC40, Me.WUSHC45, Me.WUSRF20, Me.WUSRF40, Me.WUSRH40, Me.WUSUserID, Me.WUSUpdateTime, Me.WUSApprove})
        Me.dgdWUS.ContextMenuStrip = Me.ctmWUS
        Me.dgdWUS.Location = New System.Drawing.Point(0, 0)
        Me.dgdWUS.Name = "dgdWUS"
        Me.dgdWUS.ReadOnly = True
        Me.dgdWUS.Size = New System.Drawing.Size(882, 192)
        Me.dgdWUS.TabIndex = 4
        '
        'WUSFreightTariffID
        '
        Me.WUSFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.WUSFreightTariffID.HeaderText = "FreightTariffID"
        Me.WUSFreightTariffID.Name = "WUSFreightTariffID"
        Me.WUSFreightTariffID.ReadOnly = True
        Me.WUSFreightTariffID.Visible = False
        '
        'WUSMarketCode
        '
        Me.WUSMarketCode.DataPropertyName = "MarketCode"
        Me.WUSMarketCode.HeaderText = "Market Code"
        Me.WUSMarketCode.Name = "WUSMarketCode"
        Me.WUSMarketCode.ReadOnly = True
        '
        'WUSDate
        '
        Me.WUSDate.DataPropertyName = "Date"
        Me.WUSDate.HeaderText = "Date"
        Me.WUSDate.Name = "WUSDate"
        Me.WUSDate.ReadOnly = True
        '
        'WUSDateExp
        '
        Me.WUSDateExp.DataPropertyName = "DateExp"
        Me.WUSDateExp.HeaderText = "Date Exp"
        Me.WUSDateExp.Name = "WUSDateExp"
        Me.WUSDateExp.ReadOnly = True
        '
        'WUSPOL
        '
        Me.WUSPOL.DataPropertyName = "POL"
        Me.WUSPOL.HeaderText = "POL"
        Me.WUSPOL.Name = "WUSPOL"
        Me.WUSPOL.ReadOnly = True
        '
        'WUSPOD
        '
        Me.WUSPOD.DataPropertyName = "POD"
        Me.WUSPOD.HeaderText = "POD"
        Me.WUSPOD.Name = "WUSPOD"
        Me.WUSPOD.ReadOnly = True
        '
        'WUSTariffREF
        '
        Me.WUSTariffREF.DataPropertyName = "TariffREF"
        Me.WUSTariffREF.HeaderText = "tariff REF"
        Me.WUSTariffREF.Name = "WUSTariffREF"
        Me.WUSTariffREF.ReadOnly = True
        '
        'WUSDateREF
        '
        Me.WUSDateREF.DataPropertyName = "DateREF"
        Me.WUSDateREF.HeaderText = "Date REF"
        Me.WUSDateREF.Name = "WUSDateREF"
        Me.WUSDateREF.ReadOnly = True
        '
        'WUSGP20
        '
        Me.WUSGP20.DataPropertyName = "GP20"
        Me.WUSGP20.HeaderText = "20GP"
        Me.WUSGP20.Name = "WUSGP20"
        Me.WUSGP20.ReadOnly = True
        '
        'WUSGP40
        '
        Me.WUSGP40.DataPropertyName = "GP40"
        Me.WUSGP40.HeaderText = "40GP"
        Me.WUSGP40.Name = "WUSGP40"
        Me.WUSGP40.ReadOnly = True
        '
        'WUSHC40
        '
        Me.WUSHC40.DataPropertyName = "HC40"
        Me.WUSHC40.HeaderText = "40HC"
        Me.WUSHC40.Name = "WUSHC40"
        Me.WUSHC40.ReadOnly = True
        '
        'WUSHC45
        '
        Me.WUSHC45.DataPropertyName = "HC45"
        Me.WUSHC45.HeaderText = "45HC"
        Me.WUSHC45.Name = "WUSHC45"
        Me.WUSHC45.ReadOnly = True
        '
        'WUSRF20
        '
        Me.WUSRF20.DataPropertyName = "RF20"
        Me.WUSRF20.HeaderText = "20RF"
        Me.WUSRF20.Name = "WUSRF20"
        Me.WUSRF20.ReadOnly = True
        '
        'WUSRF40
        '
        Me.WUSRF40.DataPropertyName = "RF40"
        Me.WUSRF40.HeaderText = "40RF"
        Me.WUSRF40.Name = "WUSRF40"
        Me.WUSRF40.ReadOnly = True
        '
        'WUSRH40
        '
        Me.WUSRH40.DataPropertyName = "RH40"
        Me.WUSRH40.HeaderText = "40RH"
        Me.WUSRH40.Name = "WUSRH40"
        Me.WUSRH40.ReadOnly = True
        '
        'WUSUserID
        '
        Me.WUSUserID.DataPropertyName = "UserID"
        Me.WUSUserID.HeaderText = "UserID"
        Me.WUSUserID.Name = "WUSUserID"
        Me.WUSUserID.ReadOnly = True
        '
        'WUSUpdateTime
        '
        Me.WUSUpdateTime.DataPropertyName = "UpdateTime"
        Me.WUSUpdateTime.HeaderText = "Update Time"
        Me.WUSUpdateTime.Name = "WUSUpdateTime"
        Me.WUSUpdateTime.ReadOnly = True
        '
        'WUSApprove
        '
        Me.WUSApprove.DataPropertyName = "Approve"
        Me.WUSApprove.HeaderText = "Approve"
        Me.WUSApprove.Name = "WUSApprove"
        Me.WUSApprove.ReadOnly = True
        '
        'ctmWUS
        '
        Me.ctmWUS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WUSExportEXCEL})
        Me.ctmWUS.Name = "ctmWUS"
        Me.ctmWUS.Size = New System.Drawing.Size(159, 26)
        '
        'WUSExportEXCEL
        '
        Me.WUSExportEXCEL.Name = "WUSExportEXCEL"
        Me.WUSExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.WUSExportEXCEL.Text = "Export (EXCEL)"
        '
        'WUSFraupdate
        '
        Me.WUSFraupdate.Controls.Add(Me.Label221)
        Me.WUSFraupdate.Controls.Add(Me.WUSdtpDateREF)
        Me.WUSFraupdate.Controls.Add(Me.Label222)
        Me.WUSFraupdate.Controls.Add(Me.WUStxtTariffREF)
        Me.WUSFraupdate.Controls.Add(Me.WUSdtpDateExp)
        Me.WUSFraupdate.Controls.Add(Me.Label194)
        Me.WUSFraupdate.Controls.Add(Me.GroupBox1)
        Me.WUSFraupdate.Controls.Add(Me.Label32)
        Me.WUSFraupdate.Controls.Add(Me.Label33)
        Me.WUSFraupdate.Controls.Add(Me.WUSdtpDate)
        Me.WUSFraupdate.Controls.Add(Me.WUStxtPOD)
        Me.WUSFraupdate.Controls.Add(Me.WUStxtPOL)
        Me.WUSFraupdate.Controls.Add(Me.WUStxtMarketCode)
        Me.WUSFraupdate.Controls.Add(Me.Label34)
        Me.WUSFraupdate.Controls.Add(Me.Label35)
        Me.WUSFraupdate.Controls.Add(Me.cmdWUSOk1)
        Me.WUSFraupdate.Controls.Add(Me.cmdWUSCancel)
        Me.WUSFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WUSFraupdate.Location = New System.Drawing.Point(3, 212)
        Me.WUSFraupdate.Name = "WUSFraupdate"
        Me.WUSFraupdate.Size = New System.Drawing.Size(877, 233)
        Me.WUSFraupdate.TabIndex = 3
        Me.WUSFraupdate.TabStop = False
        Me.WUSFraupdate.Text = "Update"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(34, 133)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(61, 13)
        Me.Label221.TabIndex = 38
        Me.Label221.Text = "Tariff REF :"
        '
        'WUSdtpDateREF
        '
        Me.WUSdtpDateREF.Location = New System.Drawing.Point(96, 156)
        Me.WUSdtpDateREF.Name = "WUSdtpDateREF"
        Me.WUSdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.WUSdtpDateREF.TabIndex = 37
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(36, 159)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(60, 13)
        Me.Label222.TabIndex = 36
        Me.Label222.Text = "Date REF :"
        '
        'WUStxtTariffREF
        '
        Me.WUStxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.WUStxtTariffREF.Location = New System.Drawing.Point(96, 133)
        Me.WUStxtTariffREF.MaxLength = 5
        Me.WUStxtTariffREF.Name = "WUStxtTariffREF"
        Me.WUStxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.WUStxtTariffREF.TabIndex = 35
        '
        'WUSdtpDateExp
        '
        Me.WUSdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.WUSdtpDateExp.Name = "WUSdtpDateExp"
        Me.WUSdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.WUSdtpDateExp.TabIndex = 34
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(36, 81)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(57, 13)
        Me.Label194.TabIndex = 33
        Me.Label194.Text = "Date Exp :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.WUStxt40RH)
        Me.GroupBox1.Controls.Add(Me.WUStxt40RF)
        Me.GroupBox1.Controls.Add(Me.WUStxt20RF)
        Me.GroupBox1.Controls.Add(Me.WUStxt45HC)
        Me.GroupBox1.Controls.Add(Me.WUStxt40HC)
        Me.GroupBox1.Controls.Add(Me.WUStxt40GP)
        Me.GroupBox1.Controls.Add(Me.WUStxt20GP)
        Me.GroupBox1.Location = New System.Drawing.Point(389, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 126)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tariff"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(179, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "40RH :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(179, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "40RF :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(179, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "20RF :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(17, 101)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "45HC :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(17, 75)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "40HC :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(17, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "40GP :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(17, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "20GP :"
        '
        'WUStxt40RH
        '
        Me.WUStxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.WUStxt40RH.Name = "WUStxt40RH"
        Me.WUStxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt40RH.TabIndex = 6
        '
        'WUStxt40RF
        '
        Me.WUStxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.WUStxt40RF.Name = "WUStxt40RF"
        Me.WUStxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt40RF.TabIndex = 5
        '
        'WUStxt20RF
        '
        Me.WUStxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.WUStxt20RF.Name = "WUStxt20RF"
        Me.WUStxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt20RF.TabIndex = 4
        '
        'WUStxt45HC
        '
        Me.WUStxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.WUStxt45HC.Name = "WUStxt45HC"
        Me.WUStxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt45HC.TabIndex = 3
        '
        'WUStxt40HC
        '
        Me.WUStxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.WUStxt40HC.Name = "WUStxt40HC"
        Me.WUStxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt40HC.TabIndex = 2
        '
        'WUStxt40GP
        '
        Me.WUStxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.WUStxt40GP.Name = "WUStxt40GP"
        Me.WUStxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt40GP.TabIndex = 1
        '
        'WUStxt20GP
        '
        Me.WUStxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.WUStxt20GP.Name = "WUStxt20GP"
        Me.WUStxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.WUStxt20GP.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(175, 110)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "POD Code :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(31, 107)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "POL Code :"
        '
        'WUSdtpDate
        '
        Me.WUSdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.WUSdtpDate.Name = "WUSdtpDate"
        Me.WUSdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.WUSdtpDate.TabIndex = 1
        '
        'WUStxtPOD
        '
        Me.WUStxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.WUStxtPOD.Location = New System.Drawing.Point(242, 105)
        Me.WUStxtPOD.MaxLength = 5
        Me.WUStxtPOD.Name = "WUStxtPOD"
        Me.WUStxtPOD.Size = New System.Drawing.Size(54, 20)
        Me.WUStxtPOD.TabIndex = 3
        '
        'WUStxtPOL
        '
        Me.WUStxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.WUStxtPOL.Location = New System.Drawing.Point(96, 105)
        Me.WUStxtPOL.MaxLength = 5
        Me.WUStxtPOL.Name = "WUStxtPOL"
        Me.WUStxtPOL.Size = New System.Drawing.Size(54, 20)
        Me.WUStxtPOL.TabIndex = 2
        '
        'WUStxtMarketCode
        '
        Me.WUStxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.WUStxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.WUStxtMarketCode.Name = "WUStxtMarketCode"
        Me.WUStxtMarketCode.ReadOnly = True
        Me.WUStxtMarketCode.Size = New System.Drawing.Size(54, 20)
        Me.WUStxtMarketCode.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(57, 55)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 13)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Date :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 26)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 13)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Market Code :"
        '
        'cmdWUSOk1
        '
        Me.cmdWUSOk1.Location = New System.Drawing.Point(630, 155)
        Me.cmdWUSOk1.Name = "cmdWUSOk1"
        Me.cmdWUSOk1.Size = New System.Drawing.Size(75, 23)
        Me.cmdWUSOk1.TabIndex = 4
        Me.cmdWUSOk1.Text = "&OK"
        Me.cmdWUSOk1.UseVisualStyleBackColor = True
        '
        'cmdWUSCancel
        '
        Me.cmdWUSCancel.Location = New System.Drawing.Point(527, 155)
        Me.cmdWUSCancel.Name = "cmdWUSCancel"
        Me.cmdWUSCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdWUSCancel.TabIndex = 4
        Me.cmdWUSCancel.Text = "&Cancel"
        Me.cmdWUSCancel.UseVisualStyleBackColor = True
        '
        'TabEUR
        '
        Me.TabEUR.Controls.Add(Me.EURFraupdate)
        Me.TabEUR.Controls.Add(Me.dgdEUR)
        Me.TabEUR.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabEUR.Location = New System.Drawing.Point(4, 22)
        Me.TabEUR.Name = "TabEUR"
        Me.TabEUR.Padding = New System.Windows.Forms.Padding(3)
        Me.TabEUR.Size = New System.Drawing.Size(883, 448)
        Me.TabEUR.TabIndex = 0
        Me.TabEUR.Text = "EUR"
        Me.TabEUR.UseVisualStyleBackColor = True
        '
        'EURFraupdate
        '
        Me.EURFraupdate.Controls.Add(Me.Label203)
        Me.EURFraupdate.Controls.Add(Me.EURdtpDateREF)
        Me.EURFraupdate.Controls.Add(Me.Label204)
        Me.EURFraupdate.Controls.Add(Me.EURtxtTariffREF)
        Me.EURFraupdate.Controls.Add(Me.EURdtpDateExp)
        Me.EURFraupdate.Controls.Add(Me.Label117)
        Me.EURFraupdate.Controls.Add(Me.grpEURTariff)
        Me.EURFraupdate.Controls.Add(Me.Label13)
        Me.EURFraupdate.Controls.Add(Me.Label12)
        Me.EURFraupdate.Controls.Add(Me.EURdtpDate)
        Me.EURFraupdate.Controls.Add(Me.EURtxtPOD)
        Me.EURFraupdate.Controls.Add(Me.EURtxtPOL)
        Me.EURFraupdate.Controls.Add(Me.EURtxtMarketCode)
        Me.EURFraupdate.Controls.Add(Me.Label2)
        Me.EURFraupdate.Controls.Add(Me.Label1)
        Me.EURFraupdate.Controls.Add(Me.cmdEURCancel)
        Me.EURFraupdate.Controls.Add(Me.cmdEUROk)
        Me.EURFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EURFraupdate.Location = New System.Drawing.Point(3, 267)
        Me.EURFraupdate.Name = "EURFraupdate"
        Me.EURFraupdate.Size = New System.Drawing.Size(877, 178)
        Me.EURFraupdate.TabIndex = 3
        Me.EURFraupdate.TabStop = False
        Me.EURFraupdate.Text = "Update"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(34, 131)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(61, 13)
        Me.Label203.TabIndex = 22
        Me.Label203.Text = "Tariff REF :"
        '
        'EURdtpDateREF
        '
        Me.EURdtpDateREF.Location = New System.Drawing.Point(96, 154)
        Me.EURdtpDateREF.Name = "EURdtpDateREF"
        Me.EURdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.EURdtpDateREF.TabIndex = 21
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(36, 157)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(60, 13)
        Me.Label204.TabIndex = 20
        Me.Label204.Text = "Date REF :"
        '
        'EURtxtTariffREF
        '
        Me.EURtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EURtxtTariffREF.Location = New System.Drawing.Point(96, 131)
        Me.EURtxtTariffREF.MaxLength = 5
        Me.EURtxtTariffREF.Name = "EURtxtTariffREF"
        Me.EURtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.EURtxtTariffREF.TabIndex = 19
        '
        'EURdtpDateExp
        '
        Me.EURdtpDateExp.Location = New System.Drawing.Point(96, 81)
        Me.EURdtpDateExp.Name = "EURdtpDateExp"
        Me.EURdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.EURdtpDateExp.TabIndex = 16
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(36, 84)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(57, 13)
        Me.Label117.TabIndex = 15
        Me.Label117.Text = "Date Exp :"
        '
        'grpEURTariff
        '
        Me.grpEURTariff.Controls.Add(Me.Label11)
        Me.grpEURTariff.Controls.Add(Me.Label10)
        Me.grpEURTariff.Controls.Add(Me.Label9)
        Me.grpEURTariff.Controls.Add(Me.Label8)
        Me.grpEURTariff.Controls.Add(Me.Label7)
        Me.grpEURTariff.Controls.Add(Me.Label6)
        Me.grpEURTariff.Controls.Add(Me.Label5)
        Me.grpEURTariff.Controls.Add(Me.EURtxt40RH)
        Me.grpEURTariff.Controls.Add(Me.EURtxt40RF)
        Me.grpEURTariff.Controls.Add(Me.EURtxt20RF)
        Me.grpEURTariff.Controls.Add(Me.EURtxt45HC)
        Me.grpEURTariff.Controls.Add(Me.EURtxt40HC)
        Me.grpEURTariff.Controls.Add(Me.EURtxt40GP)
        Me.grpEURTariff.Controls.Add(Me.EURtxt20GP)
        Me.grpEURTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpEURTariff.Name = "grpEURTariff"
        Me.grpEURTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpEURTariff.TabIndex = 6
        Me.grpEURTariff.TabStop = False
        Me.grpEURTariff.Text = "Tariff"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(179, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "40RH :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(179, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "40RF :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(179, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "20RF :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "45HC :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "40HC :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "40GP :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "20GP :"
        '
        'EURtxt40RH
        '
        Me.EURtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.EURtxt40RH.Name = "EURtxt40RH"
        Me.EURtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt40RH.TabIndex = 6
        '
        'EURtxt40RF
        '
        Me.EURtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.EURtxt40RF.Name = "EURtxt40RF"
        Me.EURtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt40RF.TabIndex = 5
        '
        'EURtxt20RF
        '
        Me.EURtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.EURtxt20RF.Name = "EURtxt20RF"
        Me.EURtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt20RF.TabIndex = 4
        '
        'EURtxt45HC
        '
        Me.EURtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.EURtxt45HC.Name = "EURtxt45HC"
        Me.EURtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt45HC.TabIndex = 3
        '
        'EURtxt40HC
        '
        Me.EURtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.EURtxt40HC.Name = "EURtxt40HC"
        Me.EURtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt40HC.TabIndex = 2
        '
        'EURtxt40GP
        '
        Me.EURtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.EURtxt40GP.Name = "EURtxt40GP"
        Me.EURtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt40GP.TabIndex = 1
        '
        'EURtxt20GP
        '
        Me.EURtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.EURtxt20GP.Name = "EURtxt20GP"
        Me.EURtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.EURtxt20GP.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(174, 113)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "POD Code :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(31, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "POL Code :"
        '
        'EURdtpDate
        '
        Me.EURdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.EURdtpDate.Name = "EURdtpDate"
        Me.EURdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.EURdtpDate.TabIndex = 1
        '
        'EURtxtPOD
        '
        Me.EURtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EURtxtPOD.Location = New System.Drawing.Point(241, 108)
        Me.EURtxtPOD.MaxLength = 5
        Me.EURtxtPOD.Name = "EURtxtPOD"
        Me.EURtxtPOD.Size = New System.Drawing.Size(55, 20)
        Me.EURtxtPOD.TabIndex = 3
        '
        'EURtxtPOL
        '
        Me.EURtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EURtxtPOL.Location = New System.Drawing.Point(96, 108)
        Me.EURtxtPOL.MaxLength = 5
        Me.EURtxtPOL.Name = "EURtxtPOL"
        Me.EURtxtPOL.Size = New System.Drawing.Size(55, 20)
        Me.EURtxtPOL.TabIndex = 2
        '
        'EURtxtMarketCode
        '
        Me.EURtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.EURtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.EURtxtMarketCode.Name = "EURtxtMarketCode"
        Me.EURtxtMarketCode.ReadOnly = True
        Me.EURtxtMarketCode.Size = New System.Drawing.Size(55, 20)
        Me.EURtxtMarketCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 55)
    End Sub

End Class

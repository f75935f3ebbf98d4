Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.SEAtxtPOD.Location = New System.Drawing.Point(240, 105)
        Me.SEAtxtPOD.MaxLength = 5
        Me.SEAtxtPOD.Name = "SEAtxtPOD"
        Me.SEAtxtPOD.Size = New System.Drawing.Size(56, 20)
        Me.SEAtxtPOD.TabIndex = 3
        Me.SEAtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SEAtxtPOL.Location = New System.Drawing.Point(96, 105)
        Me.SEAtxtPOL.MaxLength = 5
        Me.SEAtxtPOL.Name = "SEAtxtPOL"
        Me.SEAtxtPOL.Size = New System.Drawing.Size(56, 20)
        Me.SEAtxtPOL.TabIndex = 2
        Me.SEAtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.SEAtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.SEAtxtMarketCode.Name = "SEAtxtMarketCode"
        Me.SEAtxtMarketCode.ReadOnly = True
        Me.SEAtxtMarketCode.Size = New System.Drawing.Size(56, 20)
        Me.SEAtxtMarketCode.TabIndex = 0
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(57, 55)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(36, 13)
        Me.Label146.TabIndex = 1
        Me.Label146.Text = "Date :"
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(19, 26)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(74, 13)
        Me.Label147.TabIndex = 1
        Me.Label147.Text = "Market Code :"
        Me.cmdSEACancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdSEACancel.Name = "cmdSEACancel"
        Me.cmdSEACancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdSEACancel.TabIndex = 5
        Me.cmdSEACancel.Text = "&Cancel"
        Me.cmdSEACancel.UseVisualStyleBackColor = True
        Me.cmdSEAOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdSEAOk.Name = "cmdSEAOk"
        Me.cmdSEAOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdSEAOk.TabIndex = 4
        Me.cmdSEAOk.Text = "&Ok"
        Me.cmdSEAOk.UseVisualStyleBackColor = True
        '
        'TabCHI
        '
        Me.TabCHI.Controls.Add(Me.dgdCHI)
        Me.TabCHI.Controls.Add(Me.CHIFraupdate)
        Me.TabCHI.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabCHI.Location = New System.Drawing.Point(4, 22)
        Me.TabCHI.Name = "TabCHI"
        Me.TabCHI.Size = New System.Drawing.Size(883, 448)
        Me.TabCHI.TabIndex = 8
        Me.TabCHI.Text = "CHI"
        Me.TabCHI.UseVisualStyleBackColor = True
        '
        'dgdCHI
        '
        Me.dgdCHI.AllowUserToAddRows = False
        Me.dgdCHI.AllowUserToDeleteRows = False
        Me.dgdCHI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCHI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCHI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHIFreightTariffID, Me.CHIMarketCode, Me.CHIDate, Me.CHIDateExp, Me.CHIPOL, Me.CHIPOD, Me.CHITariffREF, Me.CHIDateREF, Me.CHIGP20, Me.CHIGP40, Me.CHIHC40, Me.CHIHC45, Me.CHIRF20, Me.CHIRF40, Me.CHIRH40, Me.CHIUserID, Me.CHIUpdateTime, Me.CHIApprove})
        Me.dgdCHI.ContextMenuStrip = Me.ctmCHI
        Me.dgdCHI.Location = New System.Drawing.Point(0, 0)
        Me.dgdCHI.Name = "dgdCHI"
        Me.dgdCHI.ReadOnly = True
        Me.dgdCHI.Size = New System.Drawing.Size(882, 244)
        Me.dgdCHI.TabIndex = 6
        '
        'CHIFreightTariffID
        '
        Me.CHIFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.CHIFreightTariffID.HeaderText = "FreightTariffID"
        Me.CHIFreightTariffID.Name = "CHIFreightTariffID"
        Me.CHIFreightTariffID.ReadOnly = True
        Me.CHIFreightTariffID.Visible = False
        '
        'CHIMarketCode
        '
        Me.CHIMarketCode.DataPropertyName = "MarketCode"
        Me.CHIMarketCode.HeaderText = "Market Code"
        Me.CHIMarketCode.Name = "CHIMarketCode"
        Me.CHIMarketCode.ReadOnly = True
        '
        'CHIDate
        '
        Me.CHIDate.DataPropertyName = "Date"
        Me.CHIDate.HeaderText = "Date"
        Me.CHIDate.Name = "CHIDate"
        Me.CHIDate.ReadOnly = True
        '
        'CHIDateExp
        '
        Me.CHIDateExp.DataPropertyName = "DateExp"
        Me.CHIDateExp.HeaderText = "Date Exp"
        Me.CHIDateExp.Name = "CHIDateExp"
        Me.CHIDateExp.ReadOnly = True
        '
        'CHIPOL
        '
        Me.CHIPOL.DataPropertyName = "POL"
        Me.CHIPOL.HeaderText = "POL"
        Me.CHIPOL.Name = "CHIPOL"
        Me.CHIPOL.ReadOnly = True
        '
        'CHIPOD
        '
        Me.CHIPOD.DataPropertyName = "POD"
        Me.CHIPOD.HeaderText = "POD"
        Me.CHIPOD.Name = "CHIPOD"
        Me.CHIPOD.ReadOnly = True
        '
        'CHITariffREF
        '
        Me.CHITariffREF.DataPropertyName = "TariffREF"
        Me.CHITariffREF.HeaderText = "Tariff REF"
        Me.CHITariffREF.Name = "CHITariffREF"
        Me.CHITariffREF.ReadOnly = True
        '
        'CHIDateREF
        '
        Me.CHIDateREF.DataPropertyName = "DateREF"
        Me.CHIDateREF.HeaderText = "date REF"
        Me.CHIDateREF.Name = "CHIDateREF"
        Me.CHIDateREF.ReadOnly = True
        '
        'CHIGP20
        '
        Me.CHIGP20.DataPropertyName = "GP20"
        Me.CHIGP20.HeaderText = "20GP"
        Me.CHIGP20.Name = "CHIGP20"
        Me.CHIGP20.ReadOnly = True
        '
        'CHIGP40
        '
        Me.CHIGP40.DataPropertyName = "GP40"
        Me.CHIGP40.HeaderText = "40GP"
        Me.CHIGP40.Name = "CHIGP40"
        Me.CHIGP40.ReadOnly = True
        '
        'CHIHC40
        '
        Me.CHIHC40.DataPropertyName = "HC40"
        Me.CHIHC40.HeaderText = "40HC"
        Me.CHIHC40.Name = "CHIHC40"
        Me.CHIHC40.ReadOnly = True
        '
        'CHIHC45
        '
        Me.CHIHC45.DataPropertyName = "HC45"
        Me.CHIHC45.HeaderText = "45HC"
        Me.CHIHC45.Name = "CHIHC45"
        Me.CHIHC45.ReadOnly = True
        '
        'CHIRF20
        '
        Me.CHIRF20.DataPropertyName = "RF20"
        Me.CHIRF20.HeaderText = "20RF"
        Me.CHIRF20.Name = "CHIRF20"
        Me.CHIRF20.ReadOnly = True
        '
        'CHIRF40
        '
        Me.CHIRF40.DataPropertyName = "RF40"
        Me.CHIRF40.HeaderText = "40RF"
        Me.CHIRF40.Name = "CHIRF40"
        Me.CHIRF40.ReadOnly = True
        '
        'CHIRH40
        '
        Me.CHIRH40.DataPropertyName = "RH40"
        Me.CHIRH40.HeaderText = "40RH"
        Me.CHIRH40.Name = "CHIRH40"
        Me.CHIRH40.ReadOnly = True
        '
        'CHIUserID
        '
        Me.CHIUserID.DataPropertyName = "UserID"
        Me.CHIUserID.HeaderText = "UserID"
        Me.CHIUserID.Name = "CHIUserID"
        Me.CHIUserID.ReadOnly = True
        '
        'CHIUpdateTime
        '
        Me.CHIUpdateTime.DataPropertyName = "UpdateTime"
        Me.CHIUpdateTime.HeaderText = "Update Time"
        Me.CHIUpdateTime.Name = "CHIUpdateTime"
        Me.CHIUpdateTime.ReadOnly = True
        '
        'CHIApprove
        '
        Me.CHIApprove.DataPropertyName = "Approve"
        Me.CHIApprove.HeaderText = "Approve"
        Me.CHIApprove.Name = "CHIApprove"
        Me.CHIApprove.ReadOnly = True
        '
        'ctmCHI
        '
        Me.ctmCHI.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CHIExportEXCEL})
        Me.ctmCHI.Name = "ctmCHI"
        Me.ctmCHI.Size = New System.Drawing.Size(159, 26)
        '
        'CHIExportEXCEL
        '
        Me.CHIExportEXCEL.Name = "CHIExportEXCEL"
        Me.CHIExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.CHIExportEXCEL.Text = "Export (EXCEL)"
        '
        'CHIFraupdate
        '
        Me.CHIFraupdate.Controls.Add(Me.Label201)
        Me.CHIFraupdate.Controls.Add(Me.CHidtpDateREF)
        Me.CHIFraupdate.Controls.Add(Me.Label202)
        Me.CHIFraupdate.Controls.Add(Me.CHitxtTariffREF)
        Me.CHIFraupdate.Controls.Add(Me.CHIdtpDateExp)
        Me.CHIFraupdate.Controls.Add(Me.Label116)
        Me.CHIFraupdate.Controls.Add(Me.grpCHITariff)
        Me.CHIFraupdate.Controls.Add(Me.Label109)
        Me.CHIFraupdate.Controls.Add(Me.Label110)
        Me.CHIFraupdate.Controls.Add(Me.CHIdtpDate)
        Me.CHIFraupdate.Controls.Add(Me.CHItxtPOD)
        Me.CHIFraupdate.Controls.Add(Me.CHItxtPOL)
        Me.CHIFraupdate.Controls.Add(Me.CHItxtMarketCode)
        Me.CHIFraupdate.Controls.Add(Me.Label111)
        Me.CHIFraupdate.Controls.Add(Me.Label112)
        Me.CHIFraupdate.Controls.Add(Me.cmdCHICancel)
        Me.CHIFraupdate.Controls.Add(Me.cmdCHIOk)
        Me.CHIFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CHIFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.CHIFraupdate.Name = "CHIFraupdate"
        Me.CHIFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.CHIFraupdate.TabIndex = 5
        Me.CHIFraupdate.TabStop = False
        Me.CHIFraupdate.Text = "Update"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(34, 128)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(61, 13)
        Me.Label201.TabIndex = 22
        Me.Label201.Text = "Tariff REF :"
        '
        'CHidtpDateREF
        '
        Me.CHidtpDateREF.Location = New System.Drawing.Point(96, 151)
        Me.CHidtpDateREF.Name = "CHidtpDateREF"
        Me.CHidtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.CHidtpDateREF.TabIndex = 21
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(36, 154)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(60, 13)
        Me.Label202.TabIndex = 20
        Me.Label202.Text = "Date REF :"
        '
        'CHitxtTariffREF
        '
        Me.CHitxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHitxtTariffREF.Location = New System.Drawing.Point(96, 128)
        Me.CHitxtTariffREF.MaxLength = 5
        Me.CHitxtTariffREF.Name = "CHitxtTariffREF"
        Me.CHitxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.CHitxtTariffREF.TabIndex = 19
        '
        'CHIdtpDateExp
        '
        Me.CHIdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.CHIdtpDateExp.Name = "CHIdtpDateExp"
        Me.CHIdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.CHIdtpDateExp.TabIndex = 14
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(36, 81)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(57, 13)
        Me.Label116.TabIndex = 13
        Me.Label116.Text = "Date Exp :"
        '
        'grpCHITariff
        '
        Me.grpCHITariff.Controls.Add(Me.Label102)
        Me.grpCHITariff.Controls.Add(Me.Label103)
        Me.grpCHITariff.Controls.Add(Me.Label104)
        Me.grpCHITariff.Controls.Add(Me.Label105)
        Me.grpCHITariff.Controls.Add(Me.Label106)
        Me.grpCHITariff.Controls.Add(Me.Label107)
        Me.grpCHITariff.Controls.Add(Me.Label108)
        Me.grpCHITariff.Controls.Add(Me.CHItxt40RH)
        Me.grpCHITariff.Controls.Add(Me.CHItxt40RF)
        Me.grpCHITariff.Controls.Add(Me.CHItxt20RF)
        Me.grpCHITariff.Controls.Add(Me.CHItxt45HC)
        Me.grpCHITariff.Controls.Add(Me.CHItxt40HC)
        Me.grpCHITariff.Controls.Add(Me.CHItxt40GP)
        Me.grpCHITariff.Controls.Add(Me.CHItxt20GP)
        Me.grpCHITariff.Location = New System.Drawing.Point(368, 19)
        Me.grpCHITariff.Name = "grpCHITariff"
        Me.grpCHITariff.Size = New System.Drawing.Size(316, 126)
        Me.grpCHITariff.TabIndex = 6
        Me.grpCHITariff.TabStop = False
        Me.grpCHITariff.Text = "Tariff"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(179, 75)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(41, 13)
        Me.Label102.TabIndex = 0
        Me.Label102.Text = "40RH :"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(179, 49)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(39, 13)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "40RF :"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(179, 18)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(39, 13)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = "20RF :"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(17, 101)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(40, 13)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "45HC :"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(17, 75)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(40, 13)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = "40HC :"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(17, 46)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(40, 13)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = "40GP :"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(17, 18)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(40, 13)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "20GP :"
        '
        'CHItxt40RH
        '
        Me.CHItxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.CHItxt40RH.Name = "CHItxt40RH"
        Me.CHItxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt40RH.TabIndex = 6
        '
        'CHItxt40RF
        '
        Me.CHItxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.CHItxt40RF.Name = "CHItxt40RF"
        Me.CHItxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt40RF.TabIndex = 5
        '
        'CHItxt20RF
        '
        Me.CHItxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.CHItxt20RF.Name = "CHItxt20RF"
        Me.CHItxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt20RF.TabIndex = 4
        '
        'CHItxt45HC
        '
        Me.CHItxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.CHItxt45HC.Name = "CHItxt45HC"
        Me.CHItxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt45HC.TabIndex = 3
        '
        'CHItxt40HC
        '
        Me.CHItxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.CHItxt40HC.Name = "CHItxt40HC"
        Me.CHItxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt40HC.TabIndex = 2
        '
        'CHItxt40GP
        '
        Me.CHItxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.CHItxt40GP.Name = "CHItxt40GP"
        Me.CHItxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt40GP.TabIndex = 1
        '
        'CHItxt20GP
        '
        Me.CHItxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.CHItxt20GP.Name = "CHItxt20GP"
        Me.CHItxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.CHItxt20GP.TabIndex = 0
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(173, 109)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(64, 13)
        Me.Label109.TabIndex = 4
        Me.Label109.Text = "POD Code :"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(31, 106)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(62, 13)
        Me.Label110.TabIndex = 4
        Me.Label110.Text = "POL Code :"
        '
        'CHIdtpDate
        '
        Me.CHIdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.CHIdtpDate.Name = "CHIdtpDate"
        Me.CHIdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.CHIdtpDate.TabIndex = 1
        '
        'CHItxtPOD
        '
        Me.CHItxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHItxtPOD.Location = New System.Drawing.Point(240, 104)
        Me.CHItxtPOD.MaxLength = 5
        Me.CHItxtPOD.Name = "CHItxtPOD"
        Me.CHItxtPOD.Size = New System.Drawing.Size(56, 20)
        Me.CHItxtPOD.TabIndex = 3
        '
        'CHItxtPOL
        '
        Me.CHItxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHItxtPOL.Location = New System.Drawing.Point(96, 104)
        Me.CHItxtPOL.MaxLength = 5
        Me.CHItxtPOL.Name = "CHItxtPOL"
        Me.CHItxtPOL.Size = New System.Drawing.Size(56, 20)
        Me.CHItxtPOL.TabIndex = 2
        '
        'CHItxtMarketCode
        '
        Me.CHItxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CHItxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.CHItxtMarketCode.Name = "CHItxtMarketCode"
        Me.CHItxtMarketCode.ReadOnly = True
        Me.CHItxtMarketCode.Size = New System.Drawing.Size(56, 20)
        Me.CHItxtMarketCode.TabIndex = 0
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(57, 55)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(36, 13)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = "Date :"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(19, 26)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(74, 13)
        Me.Label112.TabIndex = 1
        Me.Label112.Text = "Market Code :"
        '
        'cmdCHICancel
        '
        Me.cmdCHICancel.Location = New System.Drawing.Point(513, 151)
        Me.cmdCHICancel.Name = "cmdCHICancel"
        Me.cmdCHICancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCHICancel.TabIndex = 5
        Me.cmdCHICancel.Text = "&Cancel"
        Me.cmdCHICancel.UseVisualStyleBackColor = True
        '
        'cmdCHIOk
        '
        Me.cmdCHIOk.Location = New System.Drawing.Point(608, 151)
        Me.cmdCHIOk.Name = "cmdCHIOk"
        Me.cmdCHIOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdCHIOk.TabIndex = 4
        Me.cmdCHIOk.Text = "&Ok"
        Me.cmdCHIOk.UseVisualStyleBackColor = True
        '
        'TabMid
        '
        Me.TabMid.Controls.Add(Me.dgdMID)
        Me.TabMid.Controls.Add(Me.MIDFraupdate)
        Me.TabMid.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabMid.Location = New System.Drawing.Point(4, 22)
        Me.TabMid.Name = "TabMid"
        Me.TabMid.Size = New System.Drawing.Size(883, 448)
        Me.TabMid.TabIndex = 6
        Me.TabMid.Text = "MID"
        Me.TabMid.UseVisualStyleBackColor = True
        '
        'dgdMID
        '
        Me.dgdMID.AllowUserToAddRows = False
        Me.dgdMID.AllowUserToDeleteRows = False
        Me.dgdMID.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdMID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdMID.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MIDFreightTariffID, Me.MIDMarketCode, Me.MIDDate, Me.MIDDateExp, Me.MIDPOL, Me.MIDPOD, Me.MIDTariffREF, Me.MIDDateREF, Me.MIDGP20, Me.MIDGP40, Me.MIDHC40, Me.MIDHC45, Me.MIDRF20, Me.MIDRF40, Me.MIDRH40, Me.MIDUserID, Me.MIDUpdateTime, Me.MIDApprove})
        Me.dgdMID.ContextMenuStrip = Me.ctmMID
        Me.dgdMID.Location = New System.Drawing.Point(0, 0)
        Me.dgdMID.Name = "dgdMID"
        Me.dgdMID.ReadOnly = True
        Me.dgdMID.Size = New System.Drawing.Size(882, 244)
        Me.dgdMID.TabIndex = 6
        '
        'MIDFreightTariffID
        '
        Me.MIDFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.MIDFreightTariffID.HeaderText = "FreightTariffID"
        Me.MIDFreightTariffID.Name = "MIDFreightTariffID"
        Me.MIDFreightTariffID.ReadOnly = True
        Me.MIDFreightTariffID.Visible = False
        '
        'MIDMarketCode
        '
        Me.MIDMarketCode.DataPropertyName = "MarketCode"
        Me.MIDMarketCode.HeaderText = "Market Code"
        Me.MIDMarketCode.Name = "MIDMarketCode"
        Me.MIDMarketCode.ReadOnly = True
        '
        'MIDDate
        '
        Me.MIDDate.DataPropertyName = "Date"
        Me.MIDDate.HeaderText = "Date"
        Me.MIDDate.Name = "MIDDate"
        Me.MIDDate.ReadOnly = True
        '
        'MIDDateExp
        '
        Me.MIDDateExp.DataPropertyName = "DateExp"
        Me.MIDDateExp.HeaderText = "Date Exp"
        Me.MIDDateExp.Name = "MIDDateExp"
        Me.MIDDateExp.ReadOnly = True
        '
        'MIDPOL
        '
        Me.MIDPOL.DataPropertyName = "POL"
        Me.MIDPOL.HeaderText = "POL"
        Me.MIDPOL.Name = "MIDPOL"
        Me.MIDPOL.ReadOnly = True
        '
        'MIDPOD
        '
        Me.MIDPOD.DataPropertyName = "POD"
        Me.MIDPOD.HeaderText = "POD"
        Me.MIDPOD.Name = "MIDPOD"
        Me.MIDPOD.ReadOnly = True
        '
        'MIDTariffREF
        '
        Me.MIDTariffREF.DataPropertyName = "TariffREF"
        Me.MIDTariffREF.HeaderText = "Tariff REF"
        Me.MIDTariffREF.Name = "MIDTariffREF"
        Me.MIDTariffREF.ReadOnly = True
        '
        'MIDDateREF
        '
        Me.MIDDateREF.DataPropertyName = "DateREF"
        Me.MIDDateREF.HeaderText = "Dtae REF"
        Me.MIDDateREF.Name = "MIDDateREF"
        Me.MIDDateREF.ReadOnly = True
        '
        'MIDGP20
        '
        Me.MIDGP20.DataPropertyName = "GP20"
        Me.MIDGP20.HeaderText = "20GP"
        Me.MIDGP20.Name = "MIDGP20"
        Me.MIDGP20.ReadOnly = True
        '
        'MIDGP40
        '
        Me.MIDGP40.DataPropertyName = "GP40"
        Me.MIDGP40.HeaderText = "40GP"
        Me.MIDGP40.Name = "MIDGP40"
        Me.MIDGP40.ReadOnly = True
        '
        'MIDHC40
        '
        Me.MIDHC40.DataPropertyName = "HC40"
        Me.MIDHC40.HeaderText = "40HC"
        Me.MIDHC40.Name = "MIDHC40"
        Me.MIDHC40.ReadOnly = True
        '
        'MIDHC45
        '
        Me.MIDHC45.DataPropertyName = "HC45"
        Me.MIDHC45.HeaderText = "45HC"
        Me.MIDHC45.Name = "MIDHC45"
        Me.MIDHC45.ReadOnly = True
        '
        'MIDRF20
        '
        Me.MIDRF20.DataPropertyName = "RF20"
        Me.MIDRF20.HeaderText = "20RF"
        Me.MIDRF20.Name = "MIDRF20"
        Me.MIDRF20.ReadOnly = True
        '
        'MIDRF40
        '
        Me.MIDRF40.DataPropertyName = "RF40"
        Me.MIDRF40.HeaderText = "40RF"
        Me.MIDRF40.Name = "MIDRF40"
        Me.MIDRF40.ReadOnly = True
        '
        'MIDRH40
        '
        Me.MIDRH40.DataPropertyName = "RH40"
        Me.MIDRH40.HeaderText = "40RH"
        Me.MIDRH40.Name = "MIDRH40"
        Me.MIDRH40.ReadOnly = True
        '
        'MIDUserID
        '
        Me.MIDUserID.DataPropertyName = "UserID"
        Me.MIDUserID.HeaderText = "UserID"
        Me.MIDUserID.Name = "MIDUserID"
        Me.MIDUserID.ReadOnly = True
        '
        'MIDUpdateTime
        '
        Me.MIDUpdateTime.DataPropertyName = "UpdateTime"
        Me.MIDUpdateTime.HeaderText = "Update Time"
        Me.MIDUpdateTime.Name = "MIDUpdateTime"
        Me.MIDUpdateTime.ReadOnly = True
        '
        'MIDApprove
        '
        Me.MIDApprove.DataPropertyName = "Approve"
        Me.MIDApprove.HeaderText = "Approve"
        Me.MIDApprove.Name = "MIDApprove"
        Me.MIDApprove.ReadOnly = True
        '
        'ctmMID
        '
        Me.ctmMID.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MIDExportEXCEL})
        Me.ctmMID.Name = "ctmMID"
        Me.ctmMID.Size = New System.Drawing.Size(159, 26)
        '
        'MIDExportEXCEL
        '
        Me.MIDExportEXCEL.Name = "MIDExportEXCEL"
        Me.MIDExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.MIDExportEXCEL.Text = "Export (EXCEL)"
        '
        'MIDFraupdate
        '
        Me.MIDFraupdate.Controls.Add(Me.Label213)
        Me.MIDFraupdate.Controls.Add(Me.MIDdtpDateREF)
        Me.MIDFraupdate.Controls.Add(Me.Label214)
        Me.MIDFraupdate.Controls.Add(Me.MIDtxtTariffREF)
        Me.MIDFraupdate.Controls.Add(Me.MIDdtpDateExp)
        Me.MIDFraupdate.Controls.Add(Me.Label122)
        Me.MIDFraupdate.Controls.Add(Me.grpMIDTariff)
        Me.MIDFraupdate.Controls.Add(Me.Label87)
        Me.MIDFraupdate.Controls.Add(Me.Label88)
        Me.MIDFraupdate.Controls.Add(Me.MIDdtpDate)
        Me.MIDFraupdate.Controls.Add(Me.MIDtxtPOD)
        Me.MIDFraupdate.Controls.Add(Me.MIDtxtPOL)
        Me.MIDFraupdate.Controls.Add(Me.MIDtxtMarketCode)
        Me.MIDFraupdate.Controls.Add(Me.Label89)
        Me.MIDFraupdate.Controls.Add(Me.Label90)
        Me.MIDFraupdate.Controls.Add(Me.cmdMIDCancel)
        Me.MIDFraupdate.Controls.Add(Me.cmdMIDOk)
        Me.MIDFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MIDFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.MIDFraupdate.Name = "MIDFraupdate"
        Me.MIDFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.MIDFraupdate.TabIndex = 5
        Me.MIDFraupdate.TabStop = False
        Me.MIDFraupdate.Text = "Update"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(34, 129)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(61, 13)
        Me.Label213.TabIndex = 30
        Me.Label213.Text = "Tariff REF :"
        '
        'MIDdtpDateREF
        '
        Me.MIDdtpDateREF.Location = New System.Drawing.Point(96, 152)
        Me.MIDdtpDateREF.Name = "MIDdtpDateREF"
        Me.MIDdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.MIDdtpDateREF.TabIndex = 29
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(36, 155)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(60, 13)
        Me.Label214.TabIndex = 28
        Me.Label214.Text = "Date REF :"
        '
        'MIDtxtTariffREF
        '
        Me.MIDtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MIDtxtTariffREF.Location = New System.Drawing.Point(96, 129)
        Me.MIDtxtTariffREF.MaxLength = 5
        Me.MIDtxtTariffREF.Name = "MIDtxtTariffREF"
        Me.MIDtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.MIDtxtTariffREF.TabIndex = 27
        '
        'MIDdtpDateExp
        '
        Me.MIDdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.MIDdtpDateExp.Name = "MIDdtpDateExp"
        Me.MIDdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.MIDdtpDateExp.TabIndex = 26
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(36, 81)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(57, 13)
        Me.Label122.TabIndex = 25
        Me.Label122.Text = "Date Exp :"
        '
        'grpMIDTariff
        '
        Me.grpMIDTariff.Controls.Add(Me.Label80)
        Me.grpMIDTariff.Controls.Add(Me.Label81)
        Me.grpMIDTariff.Controls.Add(Me.Label82)
        Me.grpMIDTariff.Controls.Add(Me.Label83)
        Me.grpMIDTariff.Controls.Add(Me.Label84)
        Me.grpMIDTariff.Controls.Add(Me.Label85)
        Me.grpMIDTariff.Controls.Add(Me.Label86)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt40RH)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt40RF)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt20RF)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt45HC)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt40HC)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt40GP)
        Me.grpMIDTariff.Controls.Add(Me.MIDtxt20GP)
        Me.grpMIDTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpMIDTariff.Name = "grpMIDTariff"
        Me.grpMIDTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpMIDTariff.TabIndex = 6
        Me.grpMIDTariff.TabStop = False
        Me.grpMIDTariff.Text = "Tariff"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(179, 75)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 13)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "40RH :"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(179, 49)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(39, 13)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "40RF :"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(179, 18)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(39, 13)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "20RF :"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(17, 101)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 13)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "45HC :"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(17, 75)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 13)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "40HC :"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(17, 46)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 13)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "40GP :"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(17, 18)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 13)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "20GP :"
        '
        'MIDtxt40RH
        '
        Me.MIDtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.MIDtxt40RH.Name = "MIDtxt40RH"
        Me.MIDtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt40RH.TabIndex = 6
        '
        'MIDtxt40RF
        '
        Me.MIDtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.MIDtxt40RF.Name = "MIDtxt40RF"
        Me.MIDtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt40RF.TabIndex = 5
        '
        'MIDtxt20RF
        '
        Me.MIDtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.MIDtxt20RF.Name = "MIDtxt20RF"
        Me.MIDtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt20RF.TabIndex = 4
        '
        'MIDtxt45HC
        '
        Me.MIDtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.MIDtxt45HC.Name = "MIDtxt45HC"
        Me.MIDtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt45HC.TabIndex = 3
        '
        'MIDtxt40HC
        '
        Me.MIDtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.MIDtxt40HC.Name = "MIDtxt40HC"
        Me.MIDtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt40HC.TabIndex = 2
        '
        'MIDtxt40GP
        '
        Me.MIDtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.MIDtxt40GP.Name = "MIDtxt40GP"
        Me.MIDtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt40GP.TabIndex = 1
        '
        'MIDtxt20GP
        '
        Me.MIDtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.MIDtxt20GP.Name = "MIDtxt20GP"
        Me.MIDtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.MIDtxt20GP.TabIndex = 0
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(171, 109)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(64, 13)
        Me.Label87.TabIndex = 4
        Me.Label87.Text = "POD Code :"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(31, 105)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(62, 13)
        Me.Label88.TabIndex = 4
        Me.Label88.Text = "POL Code :"
        '
        'MIDdtpDate
        '
        Me.MIDdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.MIDdtpDate.Name = "MIDdtpDate"
        Me.MIDdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.MIDdtpDate.TabIndex = 1
        '
        'MIDtxtPOD
        '
        Me.MIDtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MIDtxtPOD.Location = New System.Drawing.Point(238, 104)
        Me.MIDtxtPOD.MaxLength = 5
        Me.MIDtxtPOD.Name = "MIDtxtPOD"
        Me.MIDtxtPOD.Size = New System.Drawing.Size(58, 20)
        Me.MIDtxtPOD.TabIndex = 3
        '
        'MIDtxtPOL
        '
        Me.MIDtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MIDtxtPOL.Location = New System.Drawing.Point(96, 103)
        Me.MIDtxtPOL.MaxLength = 5
        Me.MIDtxtPOL.Name = "MIDtxtPOL"
        Me.MIDtxtPOL.Size = New System.Drawing.Size(58, 20)
        Me.MIDtxtPOL.TabIndex = 2
        '
        'MIDtxtMarketCode
        '
        Me.MIDtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.MIDtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.MIDtxtMarketCode.Name = "MIDtxtMarketCode"
        Me.MIDtxtMarketCode.ReadOnly = True
        Me.MIDtxtMarketCode.Size = New System.Drawing.Size(58, 20)
        Me.MIDtxtMarketCode.TabIndex = 0
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(57, 55)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(36, 13)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "Date :"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(19, 26)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(74, 13)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "Market Code :"
        '
        'cmdMIDCancel
        '
        Me.cmdMIDCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdMIDCancel.Name = "cmdMIDCancel"
        Me.cmdMIDCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdMIDCancel.TabIndex = 5
        Me.cmdMIDCancel.Text = "&Cancel"
        Me.cmdMIDCancel.UseVisualStyleBackColor = True
        '
        'cmdMIDOk
        '
        Me.cmdMIDOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdMIDOk.Name = "cmdMIDOk"
        Me.cmdMIDOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdMIDOk.TabIndex = 4
        Me.cmdMIDOk.Text = "&Ok"
        Me.cmdMIDOk.UseVisualStyleBackColor = True
        '
        'TabAUS
        '
        Me.TabAUS.Controls.Add(Me.dgdAUS)
        Me.TabAUS.Controls.Add(Me.AUSFraupdate)
        Me.TabAUS.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabAUS.Location = New System.Drawing.Point(4, 22)
        Me.TabAUS.Name = "TabAUS"
        Me.TabAUS.Size = New System.Drawing.Size(883, 448)
        Me.TabAUS.TabIndex = 4
        Me.TabAUS.Text = "AUS"
        Me.TabAUS.UseVisualStyleBackColor = True
        '
        'dgdAUS
        '
        Me.dgdAUS.AllowUserToAddRows = False
        Me.dgdAUS.AllowUserToDeleteRows = False
        Me.dgdAUS.AllowUserToOrderColumns = True
        Me.dgdAUS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdAUS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdAUS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AUSFreightTariffID, Me.AUSMarketCode, Me.AUSDate, Me.AUSDateExp, Me.AUSTariffREF, Me.AUSDateREF, Me.AUSPOL, Me.AUSPOD, Me.AUSGP20, Me.AUSGP40, Me.AUSHC40, Me.AUSHC45, Me.AUSRF20, Me.AUSRF40, Me.AUSRH40, Me.AUSUserID, Me.AUSUpdateTime, Me.AUSApprove})
        Me.dgdAUS.ContextMenuStrip = Me.ctmAUS
        Me.dgdAUS.Location = New System.Drawing.Point(0, 0)
        Me.dgdAUS.Name = "dgdAUS"
        Me.dgdAUS.ReadOnly = True
        Me.dgdAUS.Size = New System.Drawing.Size(882, 244)
        Me.dgdAUS.TabIndex = 6
        '
        'AUSFreightTariffID
        '
        Me.AUSFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.AUSFreightTariffID.HeaderText = "FreightTariffID"
        Me.AUSFreightTariffID.Name = "AUSFreightTariffID"
        Me.AUSFreightTariffID.ReadOnly = True
        Me.AUSFreightTariffID.Visible = False
        '
        'AUSMarketCode
        '
        Me.AUSMarketCode.DataPropertyName = "MarketCode"
        Me.AUSMarketCode.HeaderText = "Market Code"
        Me.AUSMarketCode.Name = "AUSMarketCode"
        Me.AUSMarketCode.ReadOnly = True
        '
        'AUSDate
        '
        Me.AUSDate.DataPropertyName = "Date"
        Me.AUSDate.HeaderText = "Date"
        Me.AUSDate.Name = "AUSDate"
        Me.AUSDate.ReadOnly = True
        '
        'AUSDateExp
        '
        Me.AUSDateExp.DataPropertyName = "DateExp"
        Me.AUSDateExp.HeaderText = "Date Exp"
        Me.AUSDateExp.Name = "AUSDateExp"
        Me.AUSDateExp.ReadOnly = True
        '
        'AUSTariffREF
        '
        Me.AUSTariffREF.DataPropertyName = "TariffREF"
        Me.AUSTariffREF.HeaderText = "Tariff REF"
        Me.AUSTariffREF.Name = "AUSTariffREF"
        Me.AUSTariffREF.ReadOnly = True
        '
        'AUSDateREF
        '
        Me.AUSDateREF.DataPropertyName = "DateREF"
        Me.AUSDateREF.HeaderText = "Date REF"
        Me.AUSDateREF.Name = "AUSDateREF"
        Me.AUSDateREF.ReadOnly = True
        '
        'AUSPOL
        '
        Me.AUSPOL.DataPropertyName = "POL"
        Me.AUSPOL.HeaderText = "POL"
        Me.AUSPOL.Name = "AUSPOL"
        Me.AUSPOL.ReadOnly = True
        '
        'AUSPOD
        '
        Me.AUSPOD.DataPropertyName = "POD"
        Me.AUSPOD.HeaderText = "POD"
        Me.AUSPOD.Name = "AUSPOD"
        Me.AUSPOD.ReadOnly = True
        '
        'AUSGP20
        '
        Me.AUSGP20.DataPropertyName = "GP20"
        Me.AUSGP20.HeaderText = "20GP"
        Me.AUSGP20.Name = "AUSGP20"
        Me.AUSGP20.ReadOnly = True
        '
        'AUSGP40
        '
        Me.AUSGP40.DataPropertyName = "GP40"
        Me.AUSGP40.HeaderText = "40GP"
        Me.AUSGP40.Name = "AUSGP40"
        Me.AUSGP40.ReadOnly = True
        '
        'AUSHC40
        '
        Me.AUSHC40.DataPropertyName = "HC40"
        Me.AUSHC40.HeaderText = "40HC"
        Me.AUSHC40.Name = "AUSHC40"
        Me.AUSHC40.ReadOnly = True
        '
        'AUSHC45
        '
        Me.AUSHC45.DataPropertyName = "HC45"
        Me.AUSHC45.HeaderText = "45HC"
        Me.AUSHC45.Name = "AUSHC45"
        Me.AUSHC45.ReadOnly = True
        '
        'AUSRF20
        '
        Me.AUSRF20.DataPropertyName = "RF20"
        Me.AUSRF20.HeaderText = "20RF"
        Me.AUSRF20.Name = "AUSRF20"
        Me.AUSRF20.ReadOnly = True
        '
        'AUSRF40
        '
        Me.AUSRF40.DataPropertyName = "RF40"
        Me.AUSRF40.HeaderText = "40RF"
        Me.AUSRF40.Name = "AUSRF40"
        Me.AUSRF40.ReadOnly = True
        '
        'AUSRH40
        '
        Me.AUSRH40.DataPropertyName = "RH40"
        Me.AUSRH40.HeaderText = "40RH"
        Me.AUSRH40.Name = "AUSRH40"
        Me.AUSRH40.ReadOnly = True
        '
        'AUSUserID
        '
        Me.AUSUserID.DataPropertyName = "UserID"
        Me.AUSUserID.HeaderText = "UserID"
        Me.AUSUserID.Name = "AUSUserID"
        Me.AUSUserID.ReadOnly = True
        '
        'AUSUpdateTime
        '
        Me.AUSUpdateTime.DataPropertyName = "UpdateTime"
        Me.AUSUpdateTime.HeaderText = "Update Time"
        Me.AUSUpdateTime.Name = "AUSUpdateTime"
        Me.AUSUpdateTime.ReadOnly = True
        '
        'AUSApprove
        '
        Me.AUSApprove.DataPropertyName = "Approve"
        Me.AUSApprove.HeaderText = "Approve"
        Me.AUSApprove.Name = "AUSApprove"
        Me.AUSApprove.ReadOnly = True
        '
        'ctmAUS
        '
        Me.ctmAUS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AUSExportEXCEL})
        Me.ctmAUS.Name = "ctmAUS"
        Me.ctmAUS.Size = New System.Drawing.Size(159, 26)
        '
        'AUSExportEXCEL
        '
        Me.AUSExportEXCEL.Name = "AUSExportEXCEL"
        Me.AUSExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.AUSExportEXCEL.Text = "Export (EXCEL)"
        '
        'AUSFraupdate
        '
        Me.AUSFraupdate.Controls.Add(Me.Label197)
        Me.AUSFraupdate.Controls.Add(Me.AUSdtpDateREF)
        Me.AUSFraupdate.Controls.Add(Me.Label198)
        Me.AUSFraupdate.Controls.Add(Me.AUStxtTariffREF)
        Me.AUSFraupdate.Controls.Add(Me.AUSdtpDateExp)
        Me.AUSFraupdate.Controls.Add(Me.Label114)
        Me.AUSFraupdate.Controls.Add(Me.grpAUSTariff)
        Me.AUSFraupdate.Controls.Add(Me.Label65)
        Me.AUSFraupdate.Controls.Add(Me.Label66)
        Me.AUSFraupdate.Controls.Add(Me.AUSdtpDate)
        Me.AUSFraupdate.Controls.Add(Me.AUStxtPOD)
        Me.AUSFraupdate.Controls.Add(Me.AUStxtPOL)
        Me.AUSFraupdate.Controls.Add(Me.AUStxtMarketCode)
        Me.AUSFraupdate.Controls.Add(Me.Label67)
        Me.AUSFraupdate.Controls.Add(Me.Label68)
        Me.AUSFraupdate.Controls.Add(Me.cmdAUSCancel)
        Me.AUSFraupdate.Controls.Add(Me.cmdAUSOk)
        Me.AUSFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AUSFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.AUSFraupdate.Name = "AUSFraupdate"
        Me.AUSFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.AUSFraupdate.TabIndex = 5
        Me.AUSFraupdate.TabStop = False
        Me.AUSFraupdate.Text = "Update"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(34, 128)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(61, 13)
        Me.Label197.TabIndex = 14
        Me.Label197.Text = "Tariff REF :"
        '
        'AUSdtpDateREF
        '
        Me.AUSdtpDateREF.Location = New System.Drawing.Point(96, 151)
        Me.AUSdtpDateREF.Name = "AUSdtpDateREF"
        Me.AUSdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.AUSdtpDateREF.TabIndex = 13
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(36, 154)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(60, 13)
        Me.Label198.TabIndex = 12
        Me.Label198.Text = "Date REF :"
        '
        'AUStxtTariffREF
        '
        Me.AUStxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AUStxtTariffREF.Location = New System.Drawing.Point(96, 128)
        Me.AUStxtTariffREF.MaxLength = 5
        Me.AUStxtTariffREF.Name = "AUStxtTariffREF"
        Me.AUStxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.AUStxtTariffREF.TabIndex = 11
        '
        'AUSdtpDateExp
        '
        Me.AUSdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.AUSdtpDateExp.Name = "AUSdtpDateExp"
        Me.AUSdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.AUSdtpDateExp.TabIndex = 10
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(36, 81)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(57, 13)
        Me.Label114.TabIndex = 9
        Me.Label114.Text = "Date Exp :"
        '
        'grpAUSTariff
        '
        Me.grpAUSTariff.Controls.Add(Me.Label58)
        Me.grpAUSTariff.Controls.Add(Me.Label59)
        Me.grpAUSTariff.Controls.Add(Me.Label60)
        Me.grpAUSTariff.Controls.Add(Me.Label61)
        Me.grpAUSTariff.Controls.Add(Me.Label62)
        Me.grpAUSTariff.Controls.Add(Me.Label63)
        Me.grpAUSTariff.Controls.Add(Me.Label64)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt40RH)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt40RF)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt20RF)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt45HC)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt40HC)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt40GP)
        Me.grpAUSTariff.Controls.Add(Me.AUStxt20GP)
        Me.grpAUSTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpAUSTariff.Name = "grpAUSTariff"
        Me.grpAUSTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpAUSTariff.TabIndex = 6
        Me.grpAUSTariff.TabStop = False
        Me.grpAUSTariff.Text = "Tariff"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(179, 75)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(41, 13)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "40RH :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(179, 49)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "40RF :"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(179, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(39, 13)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "20RF :"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(17, 101)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "45HC :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(17, 75)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "40HC :"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(17, 46)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(40, 13)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "40GP :"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(17, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "20GP :"
        '
        'AUStxt40RH
        '
        Me.AUStxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.AUStxt40RH.Name = "AUStxt40RH"
        Me.AUStxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt40RH.TabIndex = 6
        '
        'AUStxt40RF
        '
        Me.AUStxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.AUStxt40RF.Name = "AUStxt40RF"
        Me.AUStxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt40RF.TabIndex = 5
        '
        'AUStxt20RF
        '
        Me.AUStxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.AUStxt20RF.Name = "AUStxt20RF"
        Me.AUStxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt20RF.TabIndex = 4
        '
        'AUStxt45HC
        '
        Me.AUStxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.AUStxt45HC.Name = "AUStxt45HC"
        Me.AUStxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt45HC.TabIndex = 3
        '
        'AUStxt40HC
        '
        Me.AUStxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.AUStxt40HC.Name = "AUStxt40HC"
        Me.AUStxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt40HC.TabIndex = 2
        '
        'AUStxt40GP
        '
        Me.AUStxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.AUStxt40GP.Name = "AUStxt40GP"
        Me.AUStxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.AUStxt40GP.TabIndex = 1
    End Sub

End Class

Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label180
        '
        Me.Label180.Location = New System.Drawing.Point(19, 26)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(74, 13)
        Me.Label180.TabIndex = 1
        Me.Label180.Text = "Market Code :"
        '
        'cmdAFRCancel
        '
        Me.cmdAFRCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdAFRCancel.Name = "cmdAFRCancel"
        Me.cmdAFRCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdAFRCancel.TabIndex = 5
        Me.cmdAFRCancel.Text = "&Cancel"
        Me.cmdAFRCancel.UseVisualStyleBackColor = True
        '
        'cmdAFROk
        '
        Me.cmdAFROk.Location = New System.Drawing.Point(608, 155)
        Me.cmdAFROk.Name = "cmdAFROk"
        Me.cmdAFROk.Size = New System.Drawing.Size(75, 23)
        Me.cmdAFROk.TabIndex = 4
        Me.cmdAFROk.Text = "&Ok"
        Me.cmdAFROk.UseVisualStyleBackColor = True
        '
        'TabIND
        '
        Me.TabIND.Controls.Add(Me.dgdIND)
        Me.TabIND.Controls.Add(Me.INDFraupdate)
        Me.TabIND.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabIND.Location = New System.Drawing.Point(4, 22)
        Me.TabIND.Name = "TabIND"
        Me.TabIND.Size = New System.Drawing.Size(883, 448)
        Me.TabIND.TabIndex = 12
        Me.TabIND.Text = "IND"
        Me.TabIND.UseVisualStyleBackColor = True
        '
        'dgdIND
        '
        Me.dgdIND.AllowUserToAddRows = False
        Me.dgdIND.AllowUserToDeleteRows = False
        Me.dgdIND.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdIND.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdIND.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INDFreightTariffID, Me.INDMarketCode, Me.INDDate, Me.INDDateExp, Me.INDPOL, Me.INDPOD, Me.INDTariffREF, Me.INDDateREF, Me.INDGP20, Me.INDGP40, Me.INDHC40, Me.INDHC45, Me.INDRF20, Me.INDRF40, Me.INDRH40, Me.INDUserID, Me.INDUpdateTime, Me.INDApprove})
        Me.dgdIND.ContextMenuStrip = Me.ctmIND
        Me.dgdIND.Location = New System.Drawing.Point(0, 0)
        Me.dgdIND.Name = "dgdIND"
        Me.dgdIND.ReadOnly = True
        Me.dgdIND.Size = New System.Drawing.Size(882, 244)
        Me.dgdIND.TabIndex = 6
        '
        'INDFreightTariffID
        '
        Me.INDFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.INDFreightTariffID.HeaderText = "FreightTariffID"
        Me.INDFreightTariffID.Name = "INDFreightTariffID"
        Me.INDFreightTariffID.ReadOnly = True
        Me.INDFreightTariffID.Visible = False
        '
        'INDMarketCode
        '
        Me.INDMarketCode.DataPropertyName = "MarketCode"
        Me.INDMarketCode.HeaderText = "Market Code"
        Me.INDMarketCode.Name = "INDMarketCode"
        Me.INDMarketCode.ReadOnly = True
        '
        'INDDate
        '
        Me.INDDate.DataPropertyName = "Date"
        Me.INDDate.HeaderText = "Date"
        Me.INDDate.Name = "INDDate"
        Me.INDDate.ReadOnly = True
        '
        'INDDateExp
        '
        Me.INDDateExp.DataPropertyName = "DateExp"
        Me.INDDateExp.HeaderText = "Date Exp"
        Me.INDDateExp.Name = "INDDateExp"
        Me.INDDateExp.ReadOnly = True
        '
        'INDPOL
        '
        Me.INDPOL.DataPropertyName = "POL"
        Me.INDPOL.HeaderText = "POL"
        Me.INDPOL.Name = "INDPOL"
        Me.INDPOL.ReadOnly = True
        '
        'INDPOD
        '
        Me.INDPOD.DataPropertyName = "POD"
        Me.INDPOD.HeaderText = "POD"
        Me.INDPOD.Name = "INDPOD"
        Me.INDPOD.ReadOnly = True
        '
        'INDTariffREF
        '
        Me.INDTariffREF.DataPropertyName = "TariffREF"
        Me.INDTariffREF.HeaderText = "Tariff REF"
        Me.INDTariffREF.Name = "INDTariffREF"
        Me.INDTariffREF.ReadOnly = True
        '
        'INDDateREF
        '
        Me.INDDateREF.DataPropertyName = "DateREF"
        Me.INDDateREF.HeaderText = "Date REF"
        Me.INDDateREF.Name = "INDDateREF"
        Me.INDDateREF.ReadOnly = True
        '
        'INDGP20
        '
        Me.INDGP20.DataPropertyName = "GP20"
        Me.INDGP20.HeaderText = "20GP"
        Me.INDGP20.Name = "INDGP20"
        Me.INDGP20.ReadOnly = True
        '
        'INDGP40
        '
        Me.INDGP40.DataPropertyName = "GP40"
        Me.INDGP40.HeaderText = "40GP"
        Me.INDGP40.Name = "INDGP40"
        Me.INDGP40.ReadOnly = True
        '
        'INDHC40
        '
        Me.INDHC40.DataPropertyName = "HC40"
        Me.INDHC40.HeaderText = "40HC"
        Me.INDHC40.Name = "INDHC40"
        Me.INDHC40.ReadOnly = True
        '
        'INDHC45
        '
        Me.INDHC45.DataPropertyName = "HC45"
        Me.INDHC45.HeaderText = "45HC"
        Me.INDHC45.Name = "INDHC45"
        Me.INDHC45.ReadOnly = True
        '
        'INDRF20
        '
        Me.INDRF20.DataPropertyName = "RF20"
        Me.INDRF20.HeaderText = "20RF"
        Me.INDRF20.Name = "INDRF20"
        Me.INDRF20.ReadOnly = True
        '
        'INDRF40
        '
        Me.INDRF40.DataPropertyName = "RF40"
        Me.INDRF40.HeaderText = "40RF"
        Me.INDRF40.Name = "INDRF40"
        Me.INDRF40.ReadOnly = True
        '
        'INDRH40
        '
        Me.INDRH40.DataPropertyName = "RH40"
        Me.INDRH40.HeaderText = "40RH"
        Me.INDRH40.Name = "INDRH40"
        Me.INDRH40.ReadOnly = True
        '
        'INDUserID
        '
        Me.INDUserID.DataPropertyName = "UserID"
        Me.INDUserID.HeaderText = "UserID"
        Me.INDUserID.Name = "INDUserID"
        Me.INDUserID.ReadOnly = True
        '
        'INDUpdateTime
        '
        Me.INDUpdateTime.DataPropertyName = "UpdateTime"
        Me.INDUpdateTime.HeaderText = "Update Time"
        Me.INDUpdateTime.Name = "INDUpdateTime"
        Me.INDUpdateTime.ReadOnly = True
        '
        'INDApprove
        '
        Me.INDApprove.DataPropertyName = "Approve"
        Me.INDApprove.HeaderText = "Approve"
        Me.INDApprove.Name = "INDApprove"
        Me.INDApprove.ReadOnly = True
        '
        'ctmIND
        '
        Me.ctmIND.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INDExportEXCEL})
        Me.ctmIND.Name = "ctmIND"
        Me.ctmIND.Size = New System.Drawing.Size(159, 26)
        '
        'INDExportEXCEL
        '
        Me.INDExportEXCEL.Name = "INDExportEXCEL"
        Me.INDExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.INDExportEXCEL.Text = "Export (EXCEL)"
        '
        'INDFraupdate
        '
        Me.INDFraupdate.Controls.Add(Me.Label207)
        Me.INDFraupdate.Controls.Add(Me.INDdtpDateREF)
        Me.INDFraupdate.Controls.Add(Me.Label208)
        Me.INDFraupdate.Controls.Add(Me.INDtxtTariffREF)
        Me.INDFraupdate.Controls.Add(Me.INDdtpDateExp)
        Me.INDFraupdate.Controls.Add(Me.Label119)
        Me.INDFraupdate.Controls.Add(Me.grpINDTariff)
        Me.INDFraupdate.Controls.Add(Me.Label166)
        Me.INDFraupdate.Controls.Add(Me.Label167)
        Me.INDFraupdate.Controls.Add(Me.INDdtpDate)
        Me.INDFraupdate.Controls.Add(Me.INDtxtPOD)
        Me.INDFraupdate.Controls.Add(Me.INDtxtPOL)
        Me.INDFraupdate.Controls.Add(Me.INDtxtMarketCode)
        Me.INDFraupdate.Controls.Add(Me.Label168)
        Me.INDFraupdate.Controls.Add(Me.Label169)
        Me.INDFraupdate.Controls.Add(Me.cmdINDCancel)
        Me.INDFraupdate.Controls.Add(Me.cmdINDOk)
        Me.INDFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.INDFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.INDFraupdate.Name = "INDFraupdate"
        Me.INDFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.INDFraupdate.TabIndex = 5
        Me.INDFraupdate.TabStop = False
        Me.INDFraupdate.Text = "Update"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(34, 130)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(61, 13)
        Me.Label207.TabIndex = 24
        Me.Label207.Text = "Tariff REF :"
        '
        'INDdtpDateREF
        '
        Me.INDdtpDateREF.Location = New System.Drawing.Point(96, 153)
        Me.INDdtpDateREF.Name = "INDdtpDateREF"
        Me.INDdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.INDdtpDateREF.TabIndex = 23
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(36, 156)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(60, 13)
        Me.Label208.TabIndex = 22
        Me.Label208.Text = "Date REF :"
        '
        'INDtxtTariffREF
        '
        Me.INDtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.INDtxtTariffREF.Location = New System.Drawing.Point(96, 130)
        Me.INDtxtTariffREF.MaxLength = 5
        Me.INDtxtTariffREF.Name = "INDtxtTariffREF"
        Me.INDtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.INDtxtTariffREF.TabIndex = 21
        '
        'INDdtpDateExp
        '
        Me.INDdtpDateExp.Location = New System.Drawing.Point(96, 81)
        Me.INDdtpDateExp.Name = "INDdtpDateExp"
        Me.INDdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.INDdtpDateExp.TabIndex = 20
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(36, 84)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(57, 13)
        Me.Label119.TabIndex = 19
        Me.Label119.Text = "Date Exp :"
        '
        'grpINDTariff
        '
        Me.grpINDTariff.Controls.Add(Me.Label159)
        Me.grpINDTariff.Controls.Add(Me.Label160)
        Me.grpINDTariff.Controls.Add(Me.Label161)
        Me.grpINDTariff.Controls.Add(Me.Label162)
        Me.grpINDTariff.Controls.Add(Me.Label163)
        Me.grpINDTariff.Controls.Add(Me.Label164)
        Me.grpINDTariff.Controls.Add(Me.Label165)
        Me.grpINDTariff.Controls.Add(Me.INDtxt40RH)
        Me.grpINDTariff.Controls.Add(Me.INDtxt40RF)
        Me.grpINDTariff.Controls.Add(Me.INDtxt20RF)
        Me.grpINDTariff.Controls.Add(Me.INDtxt45HC)
        Me.grpINDTariff.Controls.Add(Me.INDtxt40HC)
        Me.grpINDTariff.Controls.Add(Me.INDtxt40GP)
        Me.grpINDTariff.Controls.Add(Me.INDtxt20GP)
        Me.grpINDTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpINDTariff.Name = "grpINDTariff"
        Me.grpINDTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpINDTariff.TabIndex = 6
        Me.grpINDTariff.TabStop = False
        Me.grpINDTariff.Text = "Tariff"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(179, 75)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(41, 13)
        Me.Label159.TabIndex = 0
        Me.Label159.Text = "40RH :"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(179, 49)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(39, 13)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = "40RF :"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(179, 18)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(39, 13)
        Me.Label161.TabIndex = 0
        Me.Label161.Text = "20RF :"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(17, 101)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(40, 13)
        Me.Label162.TabIndex = 0
        Me.Label162.Text = "45HC :"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(17, 75)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(40, 13)
        Me.Label163.TabIndex = 0
        Me.Label163.Text = "40HC :"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(17, 46)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(40, 13)
        Me.Label164.TabIndex = 0
        Me.Label164.Text = "40GP :"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(17, 18)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(40, 13)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "20GP :"
        '
        'INDtxt40RH
        '
        Me.INDtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.INDtxt40RH.Name = "INDtxt40RH"
        Me.INDtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt40RH.TabIndex = 6
        '
        'INDtxt40RF
        '
        Me.INDtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.INDtxt40RF.Name = "INDtxt40RF"
        Me.INDtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt40RF.TabIndex = 5
        '
        'INDtxt20RF
        '
        Me.INDtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.INDtxt20RF.Name = "INDtxt20RF"
        Me.INDtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt20RF.TabIndex = 4
        '
        'INDtxt45HC
        '
        Me.INDtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.INDtxt45HC.Name = "INDtxt45HC"
        Me.INDtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt45HC.TabIndex = 3
        '
        'INDtxt40HC
        '
        Me.INDtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.INDtxt40HC.Name = "INDtxt40HC"
        Me.INDtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt40HC.TabIndex = 2
        '
        'INDtxt40GP
        '
        Me.INDtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.INDtxt40GP.Name = "INDtxt40GP"
        Me.INDtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt40GP.TabIndex = 1
        '
        'INDtxt20GP
        '
        Me.INDtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.INDtxt20GP.Name = "INDtxt20GP"
        Me.INDtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.INDtxt20GP.TabIndex = 0
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(174, 111)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(64, 13)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "POD Code :"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(31, 108)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(62, 13)
        Me.Label167.TabIndex = 4
        Me.Label167.Text = "POL Code :"
        '
        'INDdtpDate
        '
        Me.INDdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.INDdtpDate.Name = "INDdtpDate"
        Me.INDdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.INDdtpDate.TabIndex = 1
        '
        'INDtxtPOD
        '
        Me.INDtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.INDtxtPOD.Location = New System.Drawing.Point(241, 106)
        Me.INDtxtPOD.MaxLength = 5
        Me.INDtxtPOD.Name = "INDtxtPOD"
        Me.INDtxtPOD.Size = New System.Drawing.Size(55, 20)
        Me.INDtxtPOD.TabIndex = 3
        '
        'INDtxtPOL
        '
        Me.INDtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.INDtxtPOL.Location = New System.Drawing.Point(96, 106)
        Me.INDtxtPOL.MaxLength = 5
        Me.INDtxtPOL.Name = "INDtxtPOL"
        Me.INDtxtPOL.Size = New System.Drawing.Size(55, 20)
        Me.INDtxtPOL.TabIndex = 2
        '
        'INDtxtMarketCode
        '
        Me.INDtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.INDtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.INDtxtMarketCode.Name = "INDtxtMarketCode"
        Me.INDtxtMarketCode.ReadOnly = True
        Me.INDtxtMarketCode.Size = New System.Drawing.Size(55, 20)
        Me.INDtxtMarketCode.TabIndex = 0
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(57, 55)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(36, 13)
        Me.Label168.TabIndex = 1
        Me.Label168.Text = "Date :"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(19, 26)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(74, 13)
        Me.Label169.TabIndex = 1
        Me.Label169.Text = "Market Code :"
        '
        'cmdINDCancel
        '
        Me.cmdINDCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdINDCancel.Name = "cmdINDCancel"
        Me.cmdINDCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdINDCancel.TabIndex = 5
        Me.cmdINDCancel.Text = "&Cancel"
        Me.cmdINDCancel.UseVisualStyleBackColor = True
        '
        'cmdINDOk
        '
        Me.cmdINDOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdINDOk.Name = "cmdINDOk"
        Me.cmdINDOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdINDOk.TabIndex = 4
        Me.cmdINDOk.Text = "&Ok"
        Me.cmdINDOk.UseVisualStyleBackColor = True
        '
        'TabMED
        '
        Me.TabMED.Controls.Add(Me.dgdMED)
        Me.TabMED.Controls.Add(Me.MEDFraupdate)
        Me.TabMED.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabMED.Location = New System.Drawing.Point(4, 22)
        Me.TabMED.Name = "TabMED"
        Me.TabMED.Size = New System.Drawing.Size(883, 448)
        Me.TabMED.TabIndex = 11
        Me.TabMED.Text = "MED"
        Me.TabMED.UseVisualStyleBackColor = True
        '
        'dgdMED
        '
        Me.dgdMED.AllowUserToAddRows = False
        Me.dgdMED.AllowUserToDeleteRows = False
        Me.dgdMED.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdMED.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdMED.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MEDFreightTariffID, Me.MEDMarketCode, Me.MEDDate, Me.MEDDateExp, Me.MEDPOL, Me.MEDPOD, Me.MEDTariffREF, Me.MEDDateREF, Me.MEDGP20, Me.MEDGP40, Me.MEDHC40, Me.MEDHC45, Me.MEDRF20, Me.MEDRF40, Me.MEDRH40, Me.MEDUserID, Me.MEDUpdateTime, Me.MEDApprove})
        Me.dgdMED.ContextMenuStrip = Me.ctmMED
        Me.dgdMED.Location = New System.Drawing.Point(0, 0)
        Me.dgdMED.Name = "dgdMED"
        Me.dgdMED.ReadOnly = True
        Me.dgdMED.Size = New System.Drawing.Size(882, 244)
        Me.dgdMED.TabIndex = 6
        '
        'MEDFreightTariffID
        '
        Me.MEDFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.MEDFreightTariffID.HeaderText = "FreightTariffID"
        Me.MEDFreightTariffID.Name = "MEDFreightTariffID"
        Me.MEDFreightTariffID.ReadOnly = True
        Me.MEDFreightTariffID.Visible = False
        '
        'MEDMarketCode
        '
        Me.MEDMarketCode.DataPropertyName = "MarketCode"
        Me.MEDMarketCode.HeaderText = "Market Code"
        Me.MEDMarketCode.Name = "MEDMarketCode"
        Me.MEDMarketCode.ReadOnly = True
        '
        'MEDDate
        '
        Me.MEDDate.DataPropertyName = "Date"
        Me.MEDDate.HeaderText = "Date"
        Me.MEDDate.Name = "MEDDate"
        Me.MEDDate.ReadOnly = True
        '
        'MEDDateExp
        '
        Me.MEDDateExp.DataPropertyName = "DateExp"
        Me.MEDDateExp.HeaderText = "Date Exp"
        Me.MEDDateExp.Name = "MEDDateExp"
        Me.MEDDateExp.ReadOnly = True
        '
        'MEDPOL
        '
        Me.MEDPOL.DataPropertyName = "POL"
        Me.MEDPOL.HeaderText = "POL"
        Me.MEDPOL.Name = "MEDPOL"
        Me.MEDPOL.ReadOnly = True
        '
        'MEDPOD
        '
        Me.MEDPOD.DataPropertyName = "POD"
        Me.MEDPOD.HeaderText = "POD"
        Me.MEDPOD.Name = "MEDPOD"
        Me.MEDPOD.ReadOnly = True
        '
        'MEDTariffREF
        '
        Me.MEDTariffREF.DataPropertyName = "TariffREF"
        Me.MEDTariffREF.HeaderText = "Tariff REF"
        Me.MEDTariffREF.Name = "MEDTariffREF"
        Me.MEDTariffREF.ReadOnly = True
        '
        'MEDDateREF
        '
        Me.MEDDateREF.DataPropertyName = "DateREF"
        Me.MEDDateREF.HeaderText = "Date REF"
        Me.MEDDateREF.Name = "MEDDateREF"
        Me.MEDDateREF.ReadOnly = True
        '
        'MEDGP20
        '
        Me.MEDGP20.DataPropertyName = "GP20"
        Me.MEDGP20.HeaderText = "20GP"
        Me.MEDGP20.Name = "MEDGP20"
        Me.MEDGP20.ReadOnly = True
        '
        'MEDGP40
        '
        Me.MEDGP40.DataPropertyName = "GP40"
        Me.MEDGP40.HeaderText = "40GP"
        Me.MEDGP40.Name = "MEDGP40"
        Me.MEDGP40.ReadOnly = True
        '
        'MEDHC40
        '
        Me.MEDHC40.DataPropertyName = "HC40"
        Me.MEDHC40.HeaderText = "40HC"
        Me.MEDHC40.Name = "MEDHC40"
        Me.MEDHC40.ReadOnly = True
        '
        'MEDHC45
        '
        Me.MEDHC45.DataPropertyName = "HC45"
        Me.MEDHC45.HeaderText = "45HC"
        Me.MEDHC45.Name = "MEDHC45"
        Me.MEDHC45.ReadOnly = True
        '
        'MEDRF20
        '
        Me.MEDRF20.DataPropertyName = "RF20"
        Me.MEDRF20.HeaderText = "20RF"
        Me.MEDRF20.Name = "MEDRF20"
        Me.MEDRF20.ReadOnly = True
        '
        'MEDRF40
        '
        Me.MEDRF40.DataPropertyName = "RF40"
        Me.MEDRF40.HeaderText = "40RF"
        Me.MEDRF40.Name = "MEDRF40"
        Me.MEDRF40.ReadOnly = True
        '
        'MEDRH40
        '
        Me.MEDRH40.DataPropertyName = "RH40"
        Me.MEDRH40.HeaderText = "40RH"
        Me.MEDRH40.Name = "MEDRH40"
        Me.MEDRH40.ReadOnly = True
        '
        'MEDUserID
        '
        Me.MEDUserID.DataPropertyName = "UserID"
        Me.MEDUserID.HeaderText = "UserID"
        Me.MEDUserID.Name = "MEDUserID"
        Me.MEDUserID.ReadOnly = True
        '
        'MEDUpdateTime
        '
        Me.MEDUpdateTime.DataPropertyName = "UpdateTime"
        Me.MEDUpdateTime.HeaderText = "Update Time"
        Me.MEDUpdateTime.Name = "MEDUpdateTime"
        Me.MEDUpdateTime.ReadOnly = True
        '
        'MEDApprove
        '
        Me.MEDApprove.DataPropertyName = "Approve"
        Me.MEDApprove.HeaderText = "Approve"
        Me.MEDApprove.Name = "MEDApprove"
        Me.MEDApprove.ReadOnly = True
        '
        'ctmMED
        '
        Me.ctmMED.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MEDExportEXCEL})
        Me.ctmMED.Name = "ctmMED"
        Me.ctmMED.Size = New System.Drawing.Size(159, 26)
        '
        'MEDExportEXCEL
        '
        Me.MEDExportEXCEL.Name = "MEDExportEXCEL"
        Me.MEDExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.MEDExportEXCEL.Text = "Export (EXCEL)"
        '
        'MEDFraupdate
        '
        Me.MEDFraupdate.Controls.Add(Me.Label211)
        Me.MEDFraupdate.Controls.Add(Me.MEDdtpDateREF)
        Me.MEDFraupdate.Controls.Add(Me.Label212)
        Me.MEDFraupdate.Controls.Add(Me.MEDtxtTariffREF)
        Me.MEDFraupdate.Controls.Add(Me.MEDdtpDateExp)
        Me.MEDFraupdate.Controls.Add(Me.Label121)
        Me.MEDFraupdate.Controls.Add(Me.grpMEDTariff)
        Me.MEDFraupdate.Controls.Add(Me.Label155)
        Me.MEDFraupdate.Controls.Add(Me.Label156)
        Me.MEDFraupdate.Controls.Add(Me.MEDdtpDate)
        Me.MEDFraupdate.Controls.Add(Me.MEDtxtPOD)
        Me.MEDFraupdate.Controls.Add(Me.MEDtxtPOL)
        Me.MEDFraupdate.Controls.Add(Me.MEDtxtMarketCode)
        Me.MEDFraupdate.Controls.Add(Me.Label157)
        Me.MEDFraupdate.Controls.Add(Me.Label158)
        Me.MEDFraupdate.Controls.Add(Me.cmdMEDCancel)
        Me.MEDFraupdate.Controls.Add(Me.cmdMEDOk)
        Me.MEDFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MEDFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.MEDFraupdate.Name = "MEDFraupdate"
        Me.MEDFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.MEDFraupdate.TabIndex = 5
        Me.MEDFraupdate.TabStop = False
        Me.MEDFraupdate.Text = "Update"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(34, 133)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(61, 13)
        Me.Label211.TabIndex = 28
        Me.Label211.Text = "Tariff REF :"
        '
        'MEDdtpDateREF
        '
        Me.MEDdtpDateREF.Location = New System.Drawing.Point(96, 156)
        Me.MEDdtpDateREF.Name = "MEDdtpDateREF"
        Me.MEDdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.MEDdtpDateREF.TabIndex = 27
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(36, 159)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(60, 13)
        Me.Label212.TabIndex = 26
        Me.Label212.Text = "Date REF :"
        '
        'MEDtxtTariffREF
        '
        Me.MEDtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MEDtxtTariffREF.Location = New System.Drawing.Point(96, 133)
        Me.MEDtxtTariffREF.MaxLength = 5
        Me.MEDtxtTariffREF.Name = "MEDtxtTariffREF"
        Me.MEDtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.MEDtxtTariffREF.TabIndex = 25
        '
        'MEDdtpDateExp
        '
        Me.MEDdtpDateExp.Location = New System.Drawing.Point(96, 83)
        Me.MEDdtpDateExp.Name = "MEDdtpDateExp"
        Me.MEDdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.MEDdtpDateExp.TabIndex = 24
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(36, 86)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(57, 13)
        Me.Label121.TabIndex = 23
        Me.Label121.Text = "Date Exp :"
        '
        'grpMEDTariff
        '
        Me.grpMEDTariff.Controls.Add(Me.Label148)
        Me.grpMEDTariff.Controls.Add(Me.Label149)
        Me.grpMEDTariff.Controls.Add(Me.Label150)
        Me.grpMEDTariff.Controls.Add(Me.Label151)
        Me.grpMEDTariff.Controls.Add(Me.Label152)
        Me.grpMEDTariff.Controls.Add(Me.Label153)
        Me.grpMEDTariff.Controls.Add(Me.Label154)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt40RH)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt40RF)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt20RF)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt45HC)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt40HC)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt40GP)
        Me.grpMEDTariff.Controls.Add(Me.MEDtxt20GP)
        Me.grpMEDTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpMEDTariff.Name = "grpMEDTariff"
        Me.grpMEDTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpMEDTariff.TabIndex = 6
        Me.grpMEDTariff.TabStop = False
        Me.grpMEDTariff.Text = "Tariff"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(179, 75)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(41, 13)
        Me.Label148.TabIndex = 0
        Me.Label148.Text = "40RH :"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(179, 49)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(39, 13)
        Me.Label149.TabIndex = 0
        Me.Label149.Text = "40RF :"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(179, 18)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(39, 13)
        Me.Label150.TabIndex = 0
        Me.Label150.Text = "20RF :"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(17, 101)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(40, 13)
        Me.Label151.TabIndex = 0
        Me.Label151.Text = "45HC :"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(17, 75)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(40, 13)
        Me.Label152.TabIndex = 0
        Me.Label152.Text = "40HC :"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(17, 46)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(40, 13)
        Me.Label153.TabIndex = 0
        Me.Label153.Text = "40GP :"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(17, 18)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(40, 13)
        Me.Label154.TabIndex = 0
        Me.Label154.Text = "20GP :"
        '
        'MEDtxt40RH
        '
        Me.MEDtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.MEDtxt40RH.Name = "MEDtxt40RH"
        Me.MEDtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt40RH.TabIndex = 6
        '
        'MEDtxt40RF
        '
        Me.MEDtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.MEDtxt40RF.Name = "MEDtxt40RF"
        Me.MEDtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt40RF.TabIndex = 5
        '
        'MEDtxt20RF
        '
        Me.MEDtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.MEDtxt20RF.Name = "MEDtxt20RF"
        Me.MEDtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt20RF.TabIndex = 4
        '
        'MEDtxt45HC
        '
        Me.MEDtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.MEDtxt45HC.Name = "MEDtxt45HC"
        Me.MEDtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt45HC.TabIndex = 3
        '
        'MEDtxt40HC
        '
        Me.MEDtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.MEDtxt40HC.Name = "MEDtxt40HC"
        Me.MEDtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt40HC.TabIndex = 2
        '
        'MEDtxt40GP
        '
        Me.MEDtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.MEDtxt40GP.Name = "MEDtxt40GP"
        Me.MEDtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt40GP.TabIndex = 1
        '
        'MEDtxt20GP
        '
        Me.MEDtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.MEDtxt20GP.Name = "MEDtxt20GP"
        Me.MEDtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.MEDtxt20GP.TabIndex = 0
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(174, 114)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(64, 13)
        Me.Label155.TabIndex = 4
        Me.Label155.Text = "POD Code :"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(31, 111)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(62, 13)
        Me.Label156.TabIndex = 4
        Me.Label156.Text = "POL Code :"
        '
        'MEDdtpDate
        '
        Me.MEDdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.MEDdtpDate.Name = "MEDdtpDate"
        Me.MEDdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.MEDdtpDate.TabIndex = 1
        '
        'MEDtxtPOD
        '
        Me.MEDtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MEDtxtPOD.Location = New System.Drawing.Point(241, 109)
        Me.MEDtxtPOD.MaxLength = 5
        Me.MEDtxtPOD.Name = "MEDtxtPOD"
        Me.MEDtxtPOD.Size = New System.Drawing.Size(55, 20)
        Me.MEDtxtPOD.TabIndex = 3
        '
        'MEDtxtPOL
        '
        Me.MEDtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MEDtxtPOL.Location = New System.Drawing.Point(96, 109)
        Me.MEDtxtPOL.MaxLength = 5
        Me.MEDtxtPOL.Name = "MEDtxtPOL"
        Me.MEDtxtPOL.Size = New System.Drawing.Size(55, 20)
        Me.MEDtxtPOL.TabIndex = 2
        '
        'MEDtxtMarketCode
        '
        Me.MEDtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.MEDtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.MEDtxtMarketCode.Name = "MEDtxtMarketCode"
        Me.MEDtxtMarketCode.ReadOnly = True
        Me.MEDtxtMarketCode.Size = New System.Drawing.Size(55, 20)
        Me.MEDtxtMarketCode.TabIndex = 0
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(57, 55)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(36, 13)
        Me.Label157.TabIndex = 1
        Me.Label157.Text = "Date :"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(19, 26)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(74, 13)
        Me.Label158.TabIndex = 1
        Me.Label158.Text = "Market Code :"
        '
        'cmdMEDCancel
        '
        Me.cmdMEDCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdMEDCancel.Name = "cmdMEDCancel"
        Me.cmdMEDCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdMEDCancel.TabIndex = 5
        Me.cmdMEDCancel.Text = "&Cancel"
        Me.cmdMEDCancel.UseVisualStyleBackColor = True
        '
        'cmdMEDOk
        '
        Me.cmdMEDOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdMEDOk.Name = "cmdMEDOk"
        Me.cmdMEDOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdMEDOk.TabIndex = 4
        Me.cmdMEDOk.Text = "&Ok"
        Me.cmdMEDOk.UseVisualStyleBackColor = True
        '
        'TabSEA
        '
        Me.TabSEA.Controls.Add(Me.dgdSEA)
        Me.TabSEA.Controls.Add(Me.SEAFraupdate)
        Me.TabSEA.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabSEA.Location = New System.Drawing.Point(4, 22)
        Me.TabSEA.Name = "TabSEA"
        Me.TabSEA.Size = New System.Drawing.Size(883, 448)
        Me.TabSEA.TabIndex = 10
        Me.TabSEA.Text = "SEA"
        Me.TabSEA.UseVisualStyleBackColor = True
        '
        'dgdSEA
        '
        Me.dgdSEA.AllowUserToAddRows = False
        Me.dgdSEA.AllowUserToDeleteRows = False
        Me.dgdSEA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdSEA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdSEA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SEAFreightTariffID, Me.SEAMarketCode, Me.SEADate, Me.SEADateExp, Me.SEAPOL, Me.SEAPOD, Me.SEATariffREF, Me.SEADateREF, Me.SEAGP20, Me.SEAGP40, Me.SEAHC40, Me.SEAHC45, Me.SEARF20, Me.SEARF40, Me.SEARH40, Me.SEAUserID, Me.SEAUpdateTime, Me.SEAApprove})
        Me.dgdSEA.ContextMenuStrip = Me.ctmSEA
        Me.dgdSEA.Location = New System.Drawing.Point(0, 0)
        Me.dgdSEA.Name = "dgdSEA"
        Me.dgdSEA.ReadOnly = True
        Me.dgdSEA.Size = New System.Drawing.Size(882, 244)
        Me.dgdSEA.TabIndex = 6
        '
        'SEAFreightTariffID
        '
        Me.SEAFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.SEAFreightTariffID.HeaderText = "FreightTariffID"
        Me.SEAFreightTariffID.Name = "SEAFreightTariffID"
        Me.SEAFreightTariffID.ReadOnly = True
        Me.SEAFreightTariffID.Visible = False
        '
        'SEAMarketCode
        '
        Me.SEAMarketCode.DataPropertyName = "MarketCode"
        Me.SEAMarketCode.HeaderText = "Market Code"
        Me.SEAMarketCode.Name = "SEAMarketCode"
        Me.SEAMarketCode.ReadOnly = True
        '
        'SEADate
        '
        Me.SEADate.DataPropertyName = "Date"
        Me.SEADate.HeaderText = "Date"
        Me.SEADate.Name = "SEADate"
        Me.SEADate.ReadOnly = True
        '
        'SEADateExp
        '
        Me.SEADateExp.DataPropertyName = "DateExp"
        Me.SEADateExp.HeaderText = "Date Exp"
        Me.SEADateExp.Name = "SEADateExp"
        Me.SEADateExp.ReadOnly = True
        '
        'SEAPOL
        '
        Me.SEAPOL.DataPropertyName = "POL"
        Me.SEAPOL.HeaderText = "POL"
        Me.SEAPOL.Name = "SEAPOL"
        Me.SEAPOL.ReadOnly = True
        '
        'SEAPOD
        '
        Me.SEAPOD.DataPropertyName = "POD"
        Me.SEAPOD.HeaderText = "POD"
        Me.SEAPOD.Name = "SEAPOD"
        Me.SEAPOD.ReadOnly = True
        '
        'SEATariffREF
        '
        Me.SEATariffREF.DataPropertyName = "TariffREF"
        Me.SEATariffREF.HeaderText = "Tariff REF"
        Me.SEATariffREF.Name = "SEATariffREF"
        Me.SEATariffREF.ReadOnly = True
        '
        'SEADateREF
        '
        Me.SEADateREF.DataPropertyName = "DateREF"
        Me.SEADateREF.HeaderText = "Date REF"
        Me.SEADateREF.Name = "SEADateREF"
        Me.SEADateREF.ReadOnly = True
        '
        'SEAGP20
        '
        Me.SEAGP20.DataPropertyName = "GP20"
        Me.SEAGP20.HeaderText = "20GP"
        Me.SEAGP20.Name = "SEAGP20"
        Me.SEAGP20.ReadOnly = True
        '
        'SEAGP40
        '
        Me.SEAGP40.DataPropertyName = "GP40"
        Me.SEAGP40.HeaderText = "40GP"
        Me.SEAGP40.Name = "SEAGP40"
        Me.SEAGP40.ReadOnly = True
        '
        'SEAHC40
        '
        Me.SEAHC40.DataPropertyName = "HC40"
        Me.SEAHC40.HeaderText = "40HC"
        Me.SEAHC40.Name = "SEAHC40"
        Me.SEAHC40.ReadOnly = True
        '
        'SEAHC45
        '
        Me.SEAHC45.DataPropertyName = "HC45"
        Me.SEAHC45.HeaderText = "45HC"
        Me.SEAHC45.Name = "SEAHC45"
        Me.SEAHC45.ReadOnly = True
        '
        'SEARF20
        '
        Me.SEARF20.DataPropertyName = "RF20"
        Me.SEARF20.HeaderText = "20RF"
        Me.SEARF20.Name = "SEARF20"
        Me.SEARF20.ReadOnly = True
        '
        'SEARF40
        '
        Me.SEARF40.DataPropertyName = "RF40"
        Me.SEARF40.HeaderText = "40RF"
        Me.SEARF40.Name = "SEARF40"
        Me.SEARF40.ReadOnly = True
        '
        'SEARH40
        '
        Me.SEARH40.DataPropertyName = "RH40"
        Me.SEARH40.HeaderText = "40RH"
        Me.SEARH40.Name = "SEARH40"
        Me.SEARH40.ReadOnly = True
        '
        'SEAUserID
        '
        Me.SEAUserID.DataPropertyName = "UserID"
        Me.SEAUserID.HeaderText = "UserID"
        Me.SEAUserID.Name = "SEAUserID"
        Me.SEAUserID.ReadOnly = True
        '
        'SEAUpdateTime
        '
        Me.SEAUpdateTime.DataPropertyName = "UpdateTime"
        Me.SEAUpdateTime.HeaderText = "Update Time"
        Me.SEAUpdateTime.Name = "SEAUpdateTime"
        Me.SEAUpdateTime.ReadOnly = True
        '
        'SEAApprove
        '
        Me.SEAApprove.DataPropertyName = "Approve"
        Me.SEAApprove.HeaderText = "Approve"
        Me.SEAApprove.Name = "SEAApprove"
        Me.SEAApprove.ReadOnly = True
        '
        'ctmSEA
        '
        Me.ctmSEA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SEAExportEXCEL})
        Me.ctmSEA.Name = "ctmSEA"
        Me.ctmSEA.Size = New System.Drawing.Size(159, 26)
        '
        'SEAExportEXCEL
        '
        Me.SEAExportEXCEL.Name = "SEAExportEXCEL"
        Me.SEAExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.SEAExportEXCEL.Text = "Export (EXCEL)"
        '
        'SEAFraupdate
        '
        Me.SEAFraupdate.Controls.Add(Me.Label215)
        Me.SEAFraupdate.Controls.Add(Me.SEAdtpDateREF)
        Me.SEAFraupdate.Controls.Add(Me.Label216)
        Me.SEAFraupdate.Controls.Add(Me.SEAtxtTariffREF)
        Me.SEAFraupdate.Controls.Add(Me.SEAdtpDateExp)
        Me.SEAFraupdate.Controls.Add(Me.Label123)
        Me.SEAFraupdate.Controls.Add(Me.grpSEATariff)
        Me.SEAFraupdate.Controls.Add(Me.Label144)
        Me.SEAFraupdate.Controls.Add(Me.Label145)
        Me.SEAFraupdate.Controls.Add(Me.SEAdtpDate)
        Me.SEAFraupdate.Controls.Add(Me.SEAtxtPOD)
        Me.SEAFraupdate.Controls.Add(Me.SEAtxtPOL)
        Me.SEAFraupdate.Controls.Add(Me.SEAtxtMarketCode)
        Me.SEAFraupdate.Controls.Add(Me.Label146)
        Me.SEAFraupdate.Controls.Add(Me.Label147)
        Me.SEAFraupdate.Controls.Add(Me.cmdSEACancel)
        Me.SEAFraupdate.Controls.Add(Me.cmdSEAOk)
        Me.SEAFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SEAFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.SEAFraupdate.Name = "SEAFraupdate"
        Me.SEAFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.SEAFraupdate.TabIndex = 5
        Me.SEAFraupdate.TabStop = False
        Me.SEAFraupdate.Text = "Update"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(34, 128)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(61, 13)
        Me.Label215.TabIndex = 32
        Me.Label215.Text = "Tariff REF :"
        '
        'SEAdtpDateREF
        '
        Me.SEAdtpDateREF.Location = New System.Drawing.Point(96, 151)
        Me.SEAdtpDateREF.Name = "SEAdtpDateREF"
        Me.SEAdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.SEAdtpDateREF.TabIndex = 31
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(36, 154)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(60, 13)
        Me.Label216.TabIndex = 30
        Me.Label216.Text = "Date REF :"
        '
        'SEAtxtTariffREF
        '
        Me.SEAtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SEAtxtTariffREF.Location = New System.Drawing.Point(96, 128)
        Me.SEAtxtTariffREF.MaxLength = 5
        Me.SEAtxtTariffREF.Name = "SEAtxtTariffREF"
        Me.SEAtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.SEAtxtTariffREF.TabIndex = 29
        '
        'SEAdtpDateExp
        '
        Me.SEAdtpDateExp.Location = New System.Drawing.Point(96, 81)
        Me.SEAdtpDateExp.Name = "SEAdtpDateExp"
        Me.SEAdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.SEAdtpDateExp.TabIndex = 28
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(36, 84)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(57, 13)
        Me.Label123.TabIndex = 27
        Me.Label123.Text = "Date Exp :"
        '
        'grpSEATariff
        '
        Me.grpSEATariff.Controls.Add(Me.Label124)
        Me.grpSEATariff.Controls.Add(Me.Label125)
        Me.grpSEATariff.Controls.Add(Me.Label126)
        Me.grpSEATariff.Controls.Add(Me.Label127)
        Me.grpSEATariff.Controls.Add(Me.Label128)
        Me.grpSEATariff.Controls.Add(Me.Label129)
        Me.grpSEATariff.Controls.Add(Me.Label130)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt40RH)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt40RF)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt20RF)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt45HC)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt40HC)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt40GP)
        Me.grpSEATariff.Controls.Add(Me.SEAtxt20GP)
        Me.grpSEATariff.Location = New System.Drawing.Point(368, 19)
        Me.grpSEATariff.Name = "grpSEATariff"
        Me.grpSEATariff.Size = New System.Drawing.Size(316, 126)
        Me.grpSEATariff.TabIndex = 6
        Me.grpSEATariff.TabStop = False
        Me.grpSEATariff.Text = "Tariff"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(179, 75)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(41, 13)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "40RH :"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(179, 49)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(39, 13)
        Me.Label125.TabIndex = 0
        Me.Label125.Text = "40RF :"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(179, 18)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(39, 13)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "20RF :"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(17, 101)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(40, 13)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = "45HC :"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(17, 75)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(40, 13)
        Me.Label128.TabIndex = 0
        Me.Label128.Text = "40HC :"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(17, 46)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(40, 13)
        Me.Label129.TabIndex = 0
        Me.Label129.Text = "40GP :"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(17, 18)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(40, 13)
        Me.Label130.TabIndex = 0
        Me.Label130.Text = "20GP :"
        '
        'SEAtxt40RH
        '
        Me.SEAtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.SEAtxt40RH.Name = "SEAtxt40RH"
        Me.SEAtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt40RH.TabIndex = 6
        '
        'SEAtxt40RF
        '
        Me.SEAtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.SEAtxt40RF.Name = "SEAtxt40RF"
        Me.SEAtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt40RF.TabIndex = 5
        '
        'SEAtxt20RF
        '
        Me.SEAtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.SEAtxt20RF.Name = "SEAtxt20RF"
        Me.SEAtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt20RF.TabIndex = 4
        '
        'SEAtxt45HC
        '
        Me.SEAtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.SEAtxt45HC.Name = "SEAtxt45HC"
        Me.SEAtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt45HC.TabIndex = 3
        '
        'SEAtxt40HC
        '
        Me.SEAtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.SEAtxt40HC.Name = "SEAtxt40HC"
        Me.SEAtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt40HC.TabIndex = 2
        '
        'SEAtxt40GP
        '
        Me.SEAtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.SEAtxt40GP.Name = "SEAtxt40GP"
        Me.SEAtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt40GP.TabIndex = 1
        '
        'SEAtxt20GP
        '
        Me.SEAtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.SEAtxt20GP.Name = "SEAtxt20GP"
        Me.SEAtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.SEAtxt20GP.TabIndex = 0
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(173, 110)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(64, 13)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "POD Code :"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(31, 107)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(62, 13)
        Me.Label145.TabIndex = 4
        Me.Label145.Text = "POL Code :"
        '
        'SEAdtpDate
        '
        Me.SEAdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.SEAdtpDate.Name = "SEAdtpDate"
        Me.SEAdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.SEAdtpDate.TabIndex = 1
        '
        'SEAtxtPOD
        '
        Me.SEAtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    End Sub

End Class

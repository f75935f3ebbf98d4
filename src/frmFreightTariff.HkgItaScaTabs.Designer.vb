Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Date :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Market Code :"
        '
        'cmdEURCancel
        '
        Me.cmdEURCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdEURCancel.Name = "cmdEURCancel"
        Me.cmdEURCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdEURCancel.TabIndex = 5
        Me.cmdEURCancel.Text = "Cancel"
        Me.cmdEURCancel.UseVisualStyleBackColor = True
        '
        'cmdEUROk
        '
        Me.cmdEUROk.Location = New System.Drawing.Point(608, 155)
        Me.cmdEUROk.Name = "cmdEUROk"
        Me.cmdEUROk.Size = New System.Drawing.Size(75, 23)
        Me.cmdEUROk.TabIndex = 4
        Me.cmdEUROk.Text = "&Ok"
        Me.cmdEUROk.UseVisualStyleBackColor = True
        '
        'dgdEUR
        '
        Me.dgdEUR.AllowUserToAddRows = False
        Me.dgdEUR.AllowUserToDeleteRows = False
        Me.dgdEUR.AllowUserToOrderColumns = True
        Me.dgdEUR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdEUR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdEUR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EURFreightTariffID, Me.EURMarketCode, Me.EURDate, Me.EURDateExp, Me.EURPOL, Me.EURPOD, Me.EURTariffREF, Me.EURDateREF, Me.EURGP20, Me.EURGP40, Me.EURHC40, Me.EURHC45, Me.EURRF20, Me.EURRF40, Me.EURRH40, Me.EURUserID, Me.EURUpdateTime, Me.EURApprove})
        Me.dgdEUR.ContextMenuStrip = Me.ctmEUR
        Me.dgdEUR.Location = New System.Drawing.Point(0, 0)
        Me.dgdEUR.Name = "dgdEUR"
        Me.dgdEUR.ReadOnly = True
        Me.dgdEUR.Size = New System.Drawing.Size(877, 261)
        Me.dgdEUR.TabIndex = 0
        '
        'ctmEUR
        '
        Me.ctmEUR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportEXCELToolStripMenuItem})
        Me.ctmEUR.Name = "ctmEUR"
        Me.ctmEUR.Size = New System.Drawing.Size(159, 26)
        '
        'ExportEXCELToolStripMenuItem
        '
        Me.ExportEXCELToolStripMenuItem.Name = "ExportEXCELToolStripMenuItem"
        Me.ExportEXCELToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ExportEXCELToolStripMenuItem.Text = "Export (EXCEL)"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabAFR)
        Me.TabControl1.Controls.Add(Me.TabAUS)
        Me.TabControl1.Controls.Add(Me.TabCan)
        Me.TabControl1.Controls.Add(Me.TabCHI)
        Me.TabControl1.Controls.Add(Me.TabEUR)
        Me.TabControl1.Controls.Add(Me.TabHKG)
        Me.TabControl1.Controls.Add(Me.TabIND)
        Me.TabControl1.Controls.Add(Me.TabITA)
        Me.TabControl1.Controls.Add(Me.TabMED)
        Me.TabControl1.Controls.Add(Me.TabMid)
        Me.TabControl1.Controls.Add(Me.TabSEA)
        Me.TabControl1.Controls.Add(Me.TabSCA)
        Me.TabControl1.Controls.Add(Me.TabEUS)
        Me.TabControl1.Controls.Add(Me.TabWUS)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(891, 474)
        Me.TabControl1.TabIndex = 0
        '
        'TabHKG
        '
        Me.TabHKG.Controls.Add(Me.dgdHKG)
        Me.TabHKG.Controls.Add(Me.HKGFraupdate)
        Me.TabHKG.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabHKG.Location = New System.Drawing.Point(4, 22)
        Me.TabHKG.Name = "TabHKG"
        Me.TabHKG.Size = New System.Drawing.Size(883, 448)
        Me.TabHKG.TabIndex = 16
        Me.TabHKG.Text = "HKG"
        Me.TabHKG.UseVisualStyleBackColor = True
        '
        'dgdHKG
        '
        Me.dgdHKG.AllowUserToAddRows = False
        Me.dgdHKG.AllowUserToDeleteRows = False
        Me.dgdHKG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdHKG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdHKG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HKGFreightTariffID, Me.HKGMarketCode, Me.HKGDate, Me.HKGDateExp, Me.HKGPOL, Me.HKGPOD, Me.HKGTariffREF, Me.HKGDateREF, Me.HKGGP20, Me.HKGGP40, Me.HKGHC40, Me.HKGHC45, Me.HKGRF20, Me.HKGRF40, Me.HKGRH40, Me.HKGUserID, Me.HKGUpdateTime, Me.HKGApprove})
        Me.dgdHKG.ContextMenuStrip = Me.ctmHKG
        Me.dgdHKG.Location = New System.Drawing.Point(0, 0)
        Me.dgdHKG.Name = "dgdHKG"
        Me.dgdHKG.ReadOnly = True
        Me.dgdHKG.Size = New System.Drawing.Size(882, 264)
        Me.dgdHKG.TabIndex = 10
        '
        'HKGFreightTariffID
        '
        Me.HKGFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.HKGFreightTariffID.HeaderText = "FreightTariffID"
        Me.HKGFreightTariffID.Name = "HKGFreightTariffID"
        Me.HKGFreightTariffID.ReadOnly = True
        Me.HKGFreightTariffID.Visible = False
        '
        'HKGMarketCode
        '
        Me.HKGMarketCode.DataPropertyName = "MarketCode"
        Me.HKGMarketCode.HeaderText = "Market Code"
        Me.HKGMarketCode.Name = "HKGMarketCode"
        Me.HKGMarketCode.ReadOnly = True
        '
        'HKGDate
        '
        Me.HKGDate.DataPropertyName = "Date"
        Me.HKGDate.HeaderText = "Date"
        Me.HKGDate.Name = "HKGDate"
        Me.HKGDate.ReadOnly = True
        '
        'HKGDateExp
        '
        Me.HKGDateExp.DataPropertyName = "DateExp"
        Me.HKGDateExp.HeaderText = "Date Exp"
        Me.HKGDateExp.Name = "HKGDateExp"
        Me.HKGDateExp.ReadOnly = True
        '
        'HKGPOL
        '
        Me.HKGPOL.DataPropertyName = "POL"
        Me.HKGPOL.HeaderText = "POL"
        Me.HKGPOL.Name = "HKGPOL"
        Me.HKGPOL.ReadOnly = True
        '
        'HKGPOD
        '
        Me.HKGPOD.DataPropertyName = "POD"
        Me.HKGPOD.HeaderText = "POD"
        Me.HKGPOD.Name = "HKGPOD"
        Me.HKGPOD.ReadOnly = True
        '
        'HKGTariffREF
        '
        Me.HKGTariffREF.DataPropertyName = "TariffREF"
        Me.HKGTariffREF.HeaderText = "Tariff REF"
        Me.HKGTariffREF.Name = "HKGTariffREF"
        Me.HKGTariffREF.ReadOnly = True
        '
        'HKGDateREF
        '
        Me.HKGDateREF.DataPropertyName = "DateREF"
        Me.HKGDateREF.HeaderText = "Date REF"
        Me.HKGDateREF.Name = "HKGDateREF"
        Me.HKGDateREF.ReadOnly = True
        '
        'HKGGP20
        '
        Me.HKGGP20.DataPropertyName = "GP20"
        Me.HKGGP20.HeaderText = "20GP"
        Me.HKGGP20.Name = "HKGGP20"
        Me.HKGGP20.ReadOnly = True
        '
        'HKGGP40
        '
        Me.HKGGP40.DataPropertyName = "GP40"
        Me.HKGGP40.HeaderText = "40GP"
        Me.HKGGP40.Name = "HKGGP40"
        Me.HKGGP40.ReadOnly = True
        '
        'HKGHC40
        '
        Me.HKGHC40.DataPropertyName = "HC40"
        Me.HKGHC40.HeaderText = "40HC"
        Me.HKGHC40.Name = "HKGHC40"
        Me.HKGHC40.ReadOnly = True
        '
        'HKGHC45
        '
        Me.HKGHC45.DataPropertyName = "HC45"
        Me.HKGHC45.HeaderText = "45HC"
        Me.HKGHC45.Name = "HKGHC45"
        Me.HKGHC45.ReadOnly = True
        '
        'HKGRF20
        '
        Me.HKGRF20.DataPropertyName = "RF20"
        Me.HKGRF20.HeaderText = "20RF"
        Me.HKGRF20.Name = "HKGRF20"
        Me.HKGRF20.ReadOnly = True
        '
        'HKGRF40
        '
        Me.HKGRF40.DataPropertyName = "RF40"
        Me.HKGRF40.HeaderText = "40RF"
        Me.HKGRF40.Name = "HKGRF40"
        Me.HKGRF40.ReadOnly = True
        '
        'HKGRH40
        '
        Me.HKGRH40.DataPropertyName = "RH40"
        Me.HKGRH40.HeaderText = "40RH"
        Me.HKGRH40.Name = "HKGRH40"
        Me.HKGRH40.ReadOnly = True
        '
        'HKGUserID
        '
        Me.HKGUserID.DataPropertyName = "UserID"
        Me.HKGUserID.HeaderText = "UserID"
        Me.HKGUserID.Name = "HKGUserID"
        Me.HKGUserID.ReadOnly = True
        '
        'HKGUpdateTime
        '
        Me.HKGUpdateTime.DataPropertyName = "UpdateTime"
        Me.HKGUpdateTime.HeaderText = "Update Time"
        Me.HKGUpdateTime.Name = "HKGUpdateTime"
        Me.HKGUpdateTime.ReadOnly = True
        '
        'HKGApprove
        '
        Me.HKGApprove.DataPropertyName = "Approve"
        Me.HKGApprove.HeaderText = "Approve"
        Me.HKGApprove.Name = "HKGApprove"
        Me.HKGApprove.ReadOnly = True
        '
        'ctmHKG
        '
        Me.ctmHKG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HKGExportEXCEL})
        Me.ctmHKG.Name = "ctmHKG"
        Me.ctmHKG.Size = New System.Drawing.Size(159, 26)
        '
        'HKGExportEXCEL
        '
        Me.HKGExportEXCEL.Name = "HKGExportEXCEL"
        Me.HKGExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.HKGExportEXCEL.Text = "Export (EXCEL)"
        '
        'HKGFraupdate
        '
        Me.HKGFraupdate.Controls.Add(Me.Label205)
        Me.HKGFraupdate.Controls.Add(Me.HKGdtpDateREF)
        Me.HKGFraupdate.Controls.Add(Me.Label206)
        Me.HKGFraupdate.Controls.Add(Me.HKGtxtTariffREF)
        Me.HKGFraupdate.Controls.Add(Me.HKGdtpDateExp)
        Me.HKGFraupdate.Controls.Add(Me.Label118)
        Me.HKGFraupdate.Controls.Add(Me.grpHKGTariff)
        Me.HKGFraupdate.Controls.Add(Me.Label54)
        Me.HKGFraupdate.Controls.Add(Me.Label55)
        Me.HKGFraupdate.Controls.Add(Me.HKGdtpDate)
        Me.HKGFraupdate.Controls.Add(Me.HKGtxtPOD)
        Me.HKGFraupdate.Controls.Add(Me.HKGtxtPOL)
        Me.HKGFraupdate.Controls.Add(Me.HKGtxtMarketCode)
        Me.HKGFraupdate.Controls.Add(Me.Label56)
        Me.HKGFraupdate.Controls.Add(Me.Label57)
        Me.HKGFraupdate.Controls.Add(Me.cmdHKGCancel)
        Me.HKGFraupdate.Controls.Add(Me.cmdHKGOk)
        Me.HKGFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HKGFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.HKGFraupdate.Name = "HKGFraupdate"
        Me.HKGFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.HKGFraupdate.TabIndex = 9
        Me.HKGFraupdate.TabStop = False
        Me.HKGFraupdate.Text = "Update"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(34, 133)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(61, 13)
        Me.Label205.TabIndex = 22
        Me.Label205.Text = "Tariff REF :"
        '
        'HKGdtpDateREF
        '
        Me.HKGdtpDateREF.Location = New System.Drawing.Point(96, 156)
        Me.HKGdtpDateREF.Name = "HKGdtpDateREF"
        Me.HKGdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.HKGdtpDateREF.TabIndex = 21
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(36, 159)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(60, 13)
        Me.Label206.TabIndex = 20
        Me.Label206.Text = "Date REF :"
        '
        'HKGtxtTariffREF
        '
        Me.HKGtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HKGtxtTariffREF.Location = New System.Drawing.Point(96, 133)
        Me.HKGtxtTariffREF.MaxLength = 5
        Me.HKGtxtTariffREF.Name = "HKGtxtTariffREF"
        Me.HKGtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.HKGtxtTariffREF.TabIndex = 19
        '
        'HKGdtpDateExp
        '
        Me.HKGdtpDateExp.Location = New System.Drawing.Point(96, 81)
        Me.HKGdtpDateExp.Name = "HKGdtpDateExp"
        Me.HKGdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.HKGdtpDateExp.TabIndex = 18
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(36, 84)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(57, 13)
        Me.Label118.TabIndex = 17
        Me.Label118.Text = "Date Exp :"
        '
        'grpHKGTariff
        '
        Me.grpHKGTariff.Controls.Add(Me.Label47)
        Me.grpHKGTariff.Controls.Add(Me.Label48)
        Me.grpHKGTariff.Controls.Add(Me.Label49)
        Me.grpHKGTariff.Controls.Add(Me.Label50)
        Me.grpHKGTariff.Controls.Add(Me.Label51)
        Me.grpHKGTariff.Controls.Add(Me.Label52)
        Me.grpHKGTariff.Controls.Add(Me.Label53)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt40RH)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt40RF)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt20RF)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt45HC)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt40HC)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt40GP)
        Me.grpHKGTariff.Controls.Add(Me.HKGtxt20GP)
        Me.grpHKGTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpHKGTariff.Name = "grpHKGTariff"
        Me.grpHKGTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpHKGTariff.TabIndex = 6
        Me.grpHKGTariff.TabStop = False
        Me.grpHKGTariff.Text = "Tariff"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(179, 75)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "40RH :"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(179, 49)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "40RF :"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(179, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(39, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "20RF :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(17, 101)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "45HC :"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(17, 75)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "40HC :"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(17, 46)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "40GP :"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(17, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 13)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "20GP :"
        '
        'HKGtxt40RH
        '
        Me.HKGtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.HKGtxt40RH.Name = "HKGtxt40RH"
        Me.HKGtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt40RH.TabIndex = 6
        '
        'HKGtxt40RF
        '
        Me.HKGtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.HKGtxt40RF.Name = "HKGtxt40RF"
        Me.HKGtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt40RF.TabIndex = 5
        '
        'HKGtxt20RF
        '
        Me.HKGtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.HKGtxt20RF.Name = "HKGtxt20RF"
        Me.HKGtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt20RF.TabIndex = 4
        '
        'HKGtxt45HC
        '
        Me.HKGtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.HKGtxt45HC.Name = "HKGtxt45HC"
        Me.HKGtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt45HC.TabIndex = 3
        '
        'HKGtxt40HC
        '
        Me.HKGtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.HKGtxt40HC.Name = "HKGtxt40HC"
        Me.HKGtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt40HC.TabIndex = 2
        '
        'HKGtxt40GP
        '
        Me.HKGtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.HKGtxt40GP.Name = "HKGtxt40GP"
        Me.HKGtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt40GP.TabIndex = 1
        '
        'HKGtxt20GP
        '
        Me.HKGtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.HKGtxt20GP.Name = "HKGtxt20GP"
        Me.HKGtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.HKGtxt20GP.TabIndex = 0
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(176, 113)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(64, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "POD Code :"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(31, 110)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(62, 13)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "POL Code :"
        '
        'HKGdtpDate
        '
        Me.HKGdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.HKGdtpDate.Name = "HKGdtpDate"
        Me.HKGdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.HKGdtpDate.TabIndex = 1
        '
        'HKGtxtPOD
        '
        Me.HKGtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HKGtxtPOD.Location = New System.Drawing.Point(243, 108)
        Me.HKGtxtPOD.MaxLength = 5
        Me.HKGtxtPOD.Name = "HKGtxtPOD"
        Me.HKGtxtPOD.Size = New System.Drawing.Size(53, 20)
        Me.HKGtxtPOD.TabIndex = 3
        '
        'HKGtxtPOL
        '
        Me.HKGtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HKGtxtPOL.Location = New System.Drawing.Point(96, 108)
        Me.HKGtxtPOL.MaxLength = 5
        Me.HKGtxtPOL.Name = "HKGtxtPOL"
        Me.HKGtxtPOL.Size = New System.Drawing.Size(53, 20)
        Me.HKGtxtPOL.TabIndex = 2
        '
        'HKGtxtMarketCode
        '
        Me.HKGtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.HKGtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.HKGtxtMarketCode.Name = "HKGtxtMarketCode"
        Me.HKGtxtMarketCode.ReadOnly = True
        Me.HKGtxtMarketCode.Size = New System.Drawing.Size(53, 20)
        Me.HKGtxtMarketCode.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(57, 55)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(36, 13)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "Date :"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(19, 26)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(74, 13)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Market Code :"
        '
        'cmdHKGCancel
        '
        Me.cmdHKGCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdHKGCancel.Name = "cmdHKGCancel"
        Me.cmdHKGCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdHKGCancel.TabIndex = 5
        Me.cmdHKGCancel.Text = "&Cancel"
        Me.cmdHKGCancel.UseVisualStyleBackColor = True
        '
        'cmdHKGOk
        '
        Me.cmdHKGOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdHKGOk.Name = "cmdHKGOk"
        Me.cmdHKGOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdHKGOk.TabIndex = 4
        Me.cmdHKGOk.Text = "&Ok"
        Me.cmdHKGOk.UseVisualStyleBackColor = True
        '
        'TabITA
        '
        Me.TabITA.Controls.Add(Me.dgdITA)
        Me.TabITA.Controls.Add(Me.ITAFraupdate)
        Me.TabITA.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabITA.Location = New System.Drawing.Point(4, 22)
        Me.TabITA.Name = "TabITA"
        Me.TabITA.Size = New System.Drawing.Size(883, 448)
        Me.TabITA.TabIndex = 17
        Me.TabITA.Text = "ITA"
        Me.TabITA.UseVisualStyleBackColor = True
        '
        'dgdITA
        '
        Me.dgdITA.AllowUserToAddRows = False
        Me.dgdITA.AllowUserToDeleteRows = False
        Me.dgdITA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdITA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdITA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITAFreightTariffID, Me.ITAMarketCode, Me.ITADate, Me.ITADateExp, Me.ITAPOL, Me.ITAPOD, Me.ITATariffREF, Me.ITADateREF, Me.ITAGP20, Me.ITAGP40, Me.ITAHC40, Me.ITAHC45, Me.ITARF20, Me.ITARF40, Me.ITARH40, Me.ITAUserID, Me.ITAUpdateTime, Me.ITAApprove})
        Me.dgdITA.ContextMenuStrip = Me.ctmITA
        Me.dgdITA.Location = New System.Drawing.Point(0, 0)
        Me.dgdITA.Name = "dgdITA"
        Me.dgdITA.ReadOnly = True
        Me.dgdITA.Size = New System.Drawing.Size(882, 244)
        Me.dgdITA.TabIndex = 10
        '
        'ITAFreightTariffID
        '
        Me.ITAFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.ITAFreightTariffID.HeaderText = "FreightTariffID"
        Me.ITAFreightTariffID.Name = "ITAFreightTariffID"
        Me.ITAFreightTariffID.ReadOnly = True
        Me.ITAFreightTariffID.Visible = False
        '
        'ITAMarketCode
        '
        Me.ITAMarketCode.DataPropertyName = "MarketCode"
        Me.ITAMarketCode.HeaderText = "Market Code"
        Me.ITAMarketCode.Name = "ITAMarketCode"
        Me.ITAMarketCode.ReadOnly = True
        '
        'ITADate
        '
        Me.ITADate.DataPropertyName = "Date"
        Me.ITADate.HeaderText = "Date"
        Me.ITADate.Name = "ITADate"
        Me.ITADate.ReadOnly = True
        '
        'ITADateExp
        '
        Me.ITADateExp.DataPropertyName = "DateExp"
        Me.ITADateExp.HeaderText = "Date Exp"
        Me.ITADateExp.Name = "ITADateExp"
        Me.ITADateExp.ReadOnly = True
        '
        'ITAPOL
        '
        Me.ITAPOL.DataPropertyName = "POL"
        Me.ITAPOL.HeaderText = "POL"
        Me.ITAPOL.Name = "ITAPOL"
        Me.ITAPOL.ReadOnly = True
        '
        'ITAPOD
        '
        Me.ITAPOD.DataPropertyName = "POD"
        Me.ITAPOD.HeaderText = "POD"
        Me.ITAPOD.Name = "ITAPOD"
        Me.ITAPOD.ReadOnly = True
        '
        'ITATariffREF
        '
        Me.ITATariffREF.DataPropertyName = "TariffREF"
        Me.ITATariffREF.HeaderText = "Tarif fREF"
        Me.ITATariffREF.Name = "ITATariffREF"
        Me.ITATariffREF.ReadOnly = True
        '
        'ITADateREF
        '
        Me.ITADateREF.DataPropertyName = "DateREF"
        Me.ITADateREF.HeaderText = "Date REF"
        Me.ITADateREF.Name = "ITADateREF"
        Me.ITADateREF.ReadOnly = True
        '
        'ITAGP20
        '
        Me.ITAGP20.DataPropertyName = "GP20"
        Me.ITAGP20.HeaderText = "20GP"
        Me.ITAGP20.Name = "ITAGP20"
        Me.ITAGP20.ReadOnly = True
        '
        'ITAGP40
        '
        Me.ITAGP40.DataPropertyName = "GP40"
        Me.ITAGP40.HeaderText = "40GP"
        Me.ITAGP40.Name = "ITAGP40"
        Me.ITAGP40.ReadOnly = True
        '
        'ITAHC40
        '
        Me.ITAHC40.DataPropertyName = "HC40"
        Me.ITAHC40.HeaderText = "40HC"
        Me.ITAHC40.Name = "ITAHC40"
        Me.ITAHC40.ReadOnly = True
        '
        'ITAHC45
        '
        Me.ITAHC45.DataPropertyName = "HC45"
        Me.ITAHC45.HeaderText = "45HC"
        Me.ITAHC45.Name = "ITAHC45"
        Me.ITAHC45.ReadOnly = True
        '
        'ITARF20
        '
        Me.ITARF20.DataPropertyName = "RF20"
        Me.ITARF20.HeaderText = "20RF"
        Me.ITARF20.Name = "ITARF20"
        Me.ITARF20.ReadOnly = True
        '
        'ITARF40
        '
        Me.ITARF40.DataPropertyName = "RF40"
        Me.ITARF40.HeaderText = "40RF"
        Me.ITARF40.Name = "ITARF40"
        Me.ITARF40.ReadOnly = True
        '
        'ITARH40
        '
        Me.ITARH40.DataPropertyName = "RH40"
        Me.ITARH40.HeaderText = "40RH"
        Me.ITARH40.Name = "ITARH40"
        Me.ITARH40.ReadOnly = True
        '
        'ITAUserID
        '
        Me.ITAUserID.DataPropertyName = "UserID"
        Me.ITAUserID.HeaderText = "UserID"
        Me.ITAUserID.Name = "ITAUserID"
        Me.ITAUserID.ReadOnly = True
        '
        'ITAUpdateTime
        '
        Me.ITAUpdateTime.DataPropertyName = "UpdateTime"
        Me.ITAUpdateTime.HeaderText = "Update Time"
        Me.ITAUpdateTime.Name = "ITAUpdateTime"
        Me.ITAUpdateTime.ReadOnly = True
        '
        'ITAApprove
        '
        Me.ITAApprove.DataPropertyName = "Approve"
        Me.ITAApprove.HeaderText = "Approve"
        Me.ITAApprove.Name = "ITAApprove"
        Me.ITAApprove.ReadOnly = True
        '
        'ctmITA
        '
        Me.ctmITA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ITAExportEXCEL})
        Me.ctmITA.Name = "ctmITA"
        Me.ctmITA.Size = New System.Drawing.Size(159, 26)
        '
        'ITAExportEXCEL
        '
        Me.ITAExportEXCEL.Name = "ITAExportEXCEL"
        Me.ITAExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.ITAExportEXCEL.Text = "Export (EXCEL)"
        '
        'ITAFraupdate
        '
        Me.ITAFraupdate.Controls.Add(Me.Label209)
        Me.ITAFraupdate.Controls.Add(Me.ITAdtpDateREF)
        Me.ITAFraupdate.Controls.Add(Me.Label210)
        Me.ITAFraupdate.Controls.Add(Me.ITAtxtTariffREF)
        Me.ITAFraupdate.Controls.Add(Me.ITAdtpDateExp)
        Me.ITAFraupdate.Controls.Add(Me.Label120)
        Me.ITAFraupdate.Controls.Add(Me.grpITATariff)
        Me.ITAFraupdate.Controls.Add(Me.Label76)
        Me.ITAFraupdate.Controls.Add(Me.Label77)
        Me.ITAFraupdate.Controls.Add(Me.ITAdtpDate)
        Me.ITAFraupdate.Controls.Add(Me.ITAtxtPOD)
        Me.ITAFraupdate.Controls.Add(Me.ITAtxtPOL)
        Me.ITAFraupdate.Controls.Add(Me.ITAtxtMarketCode)
        Me.ITAFraupdate.Controls.Add(Me.Label78)
        Me.ITAFraupdate.Controls.Add(Me.Label79)
        Me.ITAFraupdate.Controls.Add(Me.cmdITACancel)
        Me.ITAFraupdate.Controls.Add(Me.cmdITAOk)
        Me.ITAFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ITAFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.ITAFraupdate.Name = "ITAFraupdate"
        Me.ITAFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.ITAFraupdate.TabIndex = 9
        Me.ITAFraupdate.TabStop = False
        Me.ITAFraupdate.Text = "Update"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(34, 131)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(61, 13)
        Me.Label209.TabIndex = 26
        Me.Label209.Text = "Tariff REF :"
        '
        'ITAdtpDateREF
        '
        Me.ITAdtpDateREF.Location = New System.Drawing.Point(96, 154)
        Me.ITAdtpDateREF.Name = "ITAdtpDateREF"
        Me.ITAdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.ITAdtpDateREF.TabIndex = 25
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(36, 157)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(60, 13)
        Me.Label210.TabIndex = 24
        Me.Label210.Text = "Date REF :"
        '
        'ITAtxtTariffREF
        '
        Me.ITAtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ITAtxtTariffREF.Location = New System.Drawing.Point(96, 131)
        Me.ITAtxtTariffREF.MaxLength = 5
        Me.ITAtxtTariffREF.Name = "ITAtxtTariffREF"
        Me.ITAtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.ITAtxtTariffREF.TabIndex = 23
        '
        'ITAdtpDateExp
        '
        Me.ITAdtpDateExp.Location = New System.Drawing.Point(96, 82)
        Me.ITAdtpDateExp.Name = "ITAdtpDateExp"
        Me.ITAdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.ITAdtpDateExp.TabIndex = 22
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(36, 85)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(57, 13)
        Me.Label120.TabIndex = 21
        Me.Label120.Text = "Date Exp :"
        '
        'grpITATariff
        '
        Me.grpITATariff.Controls.Add(Me.Label69)
        Me.grpITATariff.Controls.Add(Me.Label70)
        Me.grpITATariff.Controls.Add(Me.Label71)
        Me.grpITATariff.Controls.Add(Me.Label72)
        Me.grpITATariff.Controls.Add(Me.Label73)
        Me.grpITATariff.Controls.Add(Me.Label74)
        Me.grpITATariff.Controls.Add(Me.Label75)
        Me.grpITATariff.Controls.Add(Me.ITAtxt40RH)
        Me.grpITATariff.Controls.Add(Me.ITAtxt40RF)
        Me.grpITATariff.Controls.Add(Me.ITAtxt20RF)
        Me.grpITATariff.Controls.Add(Me.ITAtxt45HC)
        Me.grpITATariff.Controls.Add(Me.ITAtxt40HC)
        Me.grpITATariff.Controls.Add(Me.ITAtxt40GP)
        Me.grpITATariff.Controls.Add(Me.ITAtxt20GP)
        Me.grpITATariff.Location = New System.Drawing.Point(368, 19)
        Me.grpITATariff.Name = "grpITATariff"
        Me.grpITATariff.Size = New System.Drawing.Size(316, 126)
        Me.grpITATariff.TabIndex = 6
        Me.grpITATariff.TabStop = False
        Me.grpITATariff.Text = "Tariff"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(179, 75)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "40RH :"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(179, 49)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(39, 13)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "40RF :"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(179, 18)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(39, 13)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "20RF :"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(17, 101)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 13)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "45HC :"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(17, 75)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "40HC :"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(17, 46)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 13)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "40GP :"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(17, 18)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 13)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "20GP :"
        '
        'ITAtxt40RH
        '
        Me.ITAtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.ITAtxt40RH.Name = "ITAtxt40RH"
        Me.ITAtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt40RH.TabIndex = 6
        '
        'ITAtxt40RF
        '
        Me.ITAtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.ITAtxt40RF.Name = "ITAtxt40RF"
        Me.ITAtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt40RF.TabIndex = 5
        '
        'ITAtxt20RF
        '
        Me.ITAtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.ITAtxt20RF.Name = "ITAtxt20RF"
        Me.ITAtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt20RF.TabIndex = 4
        '
        'ITAtxt45HC
        '
        Me.ITAtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.ITAtxt45HC.Name = "ITAtxt45HC"
        Me.ITAtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt45HC.TabIndex = 3
        '
        'ITAtxt40HC
        '
        Me.ITAtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.ITAtxt40HC.Name = "ITAtxt40HC"
        Me.ITAtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt40HC.TabIndex = 2
        '
        'ITAtxt40GP
        '
        Me.ITAtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.ITAtxt40GP.Name = "ITAtxt40GP"
        Me.ITAtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt40GP.TabIndex = 1
        '
        'ITAtxt20GP
        '
        Me.ITAtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.ITAtxt20GP.Name = "ITAtxt20GP"
        Me.ITAtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.ITAtxt20GP.TabIndex = 0
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(175, 113)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 13)
        Me.Label76.TabIndex = 4
        Me.Label76.Text = "POD Code :"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(31, 110)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(62, 13)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "POL Code :"
        '
        'ITAdtpDate
        '
        Me.ITAdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.ITAdtpDate.Name = "ITAdtpDate"
        Me.ITAdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.ITAdtpDate.TabIndex = 1
        '
        'ITAtxtPOD
        '
        Me.ITAtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ITAtxtPOD.Location = New System.Drawing.Point(242, 108)
        Me.ITAtxtPOD.MaxLength = 5
        Me.ITAtxtPOD.Name = "ITAtxtPOD"
        Me.ITAtxtPOD.Size = New System.Drawing.Size(54, 20)
        Me.ITAtxtPOD.TabIndex = 3
        '
        'ITAtxtPOL
        '
        Me.ITAtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ITAtxtPOL.Location = New System.Drawing.Point(96, 108)
        Me.ITAtxtPOL.MaxLength = 5
        Me.ITAtxtPOL.Name = "ITAtxtPOL"
        Me.ITAtxtPOL.Size = New System.Drawing.Size(54, 20)
        Me.ITAtxtPOL.TabIndex = 2
        '
        'ITAtxtMarketCode
        '
        Me.ITAtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ITAtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.ITAtxtMarketCode.Name = "ITAtxtMarketCode"
        Me.ITAtxtMarketCode.ReadOnly = True
        Me.ITAtxtMarketCode.Size = New System.Drawing.Size(54, 20)
        Me.ITAtxtMarketCode.TabIndex = 0
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(57, 55)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(36, 13)
        Me.Label78.TabIndex = 1
        Me.Label78.Text = "Date :"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(19, 26)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(74, 13)
        Me.Label79.TabIndex = 1
        Me.Label79.Text = "Market Code :"
        '
        'cmdITACancel
        '
        Me.cmdITACancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdITACancel.Name = "cmdITACancel"
        Me.cmdITACancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdITACancel.TabIndex = 5
        Me.cmdITACancel.Text = "&Cancel"
        Me.cmdITACancel.UseVisualStyleBackColor = True
        '
        'cmdITAOk
        '
        Me.cmdITAOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdITAOk.Name = "cmdITAOk"
        Me.cmdITAOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdITAOk.TabIndex = 4
        Me.cmdITAOk.Text = "&Ok"
        Me.cmdITAOk.UseVisualStyleBackColor = True
        '
        'TabSCA
        '
        Me.TabSCA.Controls.Add(Me.dgdSCA)
        Me.TabSCA.Controls.Add(Me.SCAFraupdate)
        Me.TabSCA.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabSCA.Location = New System.Drawing.Point(4, 22)
        Me.TabSCA.Name = "TabSCA"
        Me.TabSCA.Size = New System.Drawing.Size(883, 448)
        Me.TabSCA.TabIndex = 18
        Me.TabSCA.Text = "SCA"
        Me.TabSCA.UseVisualStyleBackColor = True
        '
        'dgdSCA
        '
        Me.dgdSCA.AllowUserToAddRows = False
        Me.dgdSCA.AllowUserToDeleteRows = False
        Me.dgdSCA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdSCA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdSCA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SCAFreightTariffID, Me.SCAMarketCode, Me.SCADate, Me.SCADateExp, Me.SCAPOL, Me.SCAPOD, Me.SCATariffREF, Me.SCADateREF, Me.SCAGP20, Me.SCAGP40, Me.SCAHC40, Me.SCAHC45, Me.SCARF20, Me.SCARF40, Me.SCARH40, Me.SCAUserID, Me.SCAUpdateTime, Me.SCAApprove})
        Me.dgdSCA.ContextMenuStrip = Me.ctmSCA
        Me.dgdSCA.Location = New System.Drawing.Point(0, 0)
        Me.dgdSCA.Name = "dgdSCA"
        Me.dgdSCA.ReadOnly = True
        Me.dgdSCA.Size = New System.Drawing.Size(882, 244)
        Me.dgdSCA.TabIndex = 10
        '
        'SCAFreightTariffID
        '
        Me.SCAFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.SCAFreightTariffID.HeaderText = "FreightTariffID"
        Me.SCAFreightTariffID.Name = "SCAFreightTariffID"
        Me.SCAFreightTariffID.ReadOnly = True
        Me.SCAFreightTariffID.Visible = False
        '
        'SCAMarketCode
        '
        Me.SCAMarketCode.DataPropertyName = "MarketCode"
        Me.SCAMarketCode.HeaderText = "Market Code"
        Me.SCAMarketCode.Name = "SCAMarketCode"
        Me.SCAMarketCode.ReadOnly = True
        '
        'SCADate
        '
        Me.SCADate.DataPropertyName = "Date"
        Me.SCADate.HeaderText = "Date"
        Me.SCADate.Name = "SCADate"
        Me.SCADate.ReadOnly = True
        '
        'SCADateExp
        '
        Me.SCADateExp.DataPropertyName = "DateExp"
        Me.SCADateExp.HeaderText = "Date Exp"
        Me.SCADateExp.Name = "SCADateExp"
        Me.SCADateExp.ReadOnly = True
        '
        'SCAPOL
        '
        Me.SCAPOL.DataPropertyName = "POL"
        Me.SCAPOL.HeaderText = "POL"
        Me.SCAPOL.Name = "SCAPOL"
        Me.SCAPOL.ReadOnly = True
        '
        'SCAPOD
        '
        Me.SCAPOD.DataPropertyName = "POD"
        Me.SCAPOD.HeaderText = "POD"
        Me.SCAPOD.Name = "SCAPOD"
        Me.SCAPOD.ReadOnly = True
        '
        'SCATariffREF
        '
        Me.SCATariffREF.DataPropertyName = "TariffREF"
        Me.SCATariffREF.HeaderText = "Tariff REF"
        Me.SCATariffREF.Name = "SCATariffREF"
        Me.SCATariffREF.ReadOnly = True
        '
        'SCADateREF
        '
        Me.SCADateREF.DataPropertyName = "DateREF"
        Me.SCADateREF.HeaderText = "Date REF"
        Me.SCADateREF.Name = "SCADateREF"
        Me.SCADateREF.ReadOnly = True
        '
        'SCAGP20
        '
        Me.SCAGP20.DataPropertyName = "GP20"
        Me.SCAGP20.HeaderText = "20GP"
        Me.SCAGP20.Name = "SCAGP20"
        Me.SCAGP20.ReadOnly = True
        '
        'SCAGP40
        '
        Me.SCAGP40.DataPropertyName = "GP40"
        Me.SCAGP40.HeaderText = "40GP"
        Me.SCAGP40.Name = "SCAGP40"
        Me.SCAGP40.ReadOnly = True
        '
        'SCAHC40
        '
        Me.SCAHC40.DataPropertyName = "HC40"
        Me.SCAHC40.HeaderText = "40HC"
        Me.SCAHC40.Name = "SCAHC40"
        Me.SCAHC40.ReadOnly = True
        '
        'SCAHC45
        '
        Me.SCAHC45.DataPropertyName = "HC45"
        Me.SCAHC45.HeaderText = "45HC"
        Me.SCAHC45.Name = "SCAHC45"
        Me.SCAHC45.ReadOnly = True
        '
        'SCARF20
        '
        Me.SCARF20.DataPropertyName = "RF20"
        Me.SCARF20.HeaderText = "20RF"
        Me.SCARF20.Name = "SCARF20"
        Me.SCARF20.ReadOnly = True
        '
        'SCARF40
        '
        Me.SCARF40.DataPropertyName = "RF40"
        Me.SCARF40.HeaderText = "40RF"
        Me.SCARF40.Name = "SCARF40"
        Me.SCARF40.ReadOnly = True
        '
        'SCARH40
        '
        Me.SCARH40.DataPropertyName = "RH40"
        Me.SCARH40.HeaderText = "40RH"
        Me.SCARH40.Name = "SCARH40"
        Me.SCARH40.ReadOnly = True
        '
        'SCAUserID
        '
        Me.SCAUserID.DataPropertyName = "UserID"
        Me.SCAUserID.HeaderText = "UserID"
        Me.SCAUserID.Name = "SCAUserID"
        Me.SCAUserID.ReadOnly = True
        '
        'SCAUpdateTime
        '
        Me.SCAUpdateTime.DataPropertyName = "UpdateTime"
        Me.SCAUpdateTime.HeaderText = "Update Time"
        Me.SCAUpdateTime.Name = "SCAUpdateTime"
        Me.SCAUpdateTime.ReadOnly = True
        '
        'SCAApprove
        '
        Me.SCAApprove.DataPropertyName = "Approve"
        Me.SCAApprove.HeaderText = "Approve"
        Me.SCAApprove.Name = "SCAApprove"
        Me.SCAApprove.ReadOnly = True
        '
        'ctmSCA
        '
        Me.ctmSCA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SCAExportEXCEL})
        Me.ctmSCA.Name = "ctmSCA"
        Me.ctmSCA.Size = New System.Drawing.Size(159, 26)
        '
        'SCAExportEXCEL
        '
        Me.SCAExportEXCEL.Name = "SCAExportEXCEL"
        Me.SCAExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.SCAExportEXCEL.Text = "Export (EXCEL)"
        '
        'SCAFraupdate
        '
        Me.SCAFraupdate.Controls.Add(Me.Label217)
        Me.SCAFraupdate.Controls.Add(Me.SCAdtpDateREF)
        Me.SCAFraupdate.Controls.Add(Me.Label218)
        Me.SCAFraupdate.Controls.Add(Me.SCAtxtTariffREF)
        Me.SCAFraupdate.Controls.Add(Me.SCAdtpDateExp)
        Me.SCAFraupdate.Controls.Add(Me.Label192)
        Me.SCAFraupdate.Controls.Add(Me.grpSCATariff)
        Me.SCAFraupdate.Controls.Add(Me.Label98)
        Me.SCAFraupdate.Controls.Add(Me.Label99)
        Me.SCAFraupdate.Controls.Add(Me.SCAdtpDate)
        Me.SCAFraupdate.Controls.Add(Me.SCAtxtPOD)
        Me.SCAFraupdate.Controls.Add(Me.SCAtxtPOL)
        Me.SCAFraupdate.Controls.Add(Me.SCAtxtMarketCode)
        Me.SCAFraupdate.Controls.Add(Me.Label100)
        Me.SCAFraupdate.Controls.Add(Me.Label101)
        Me.SCAFraupdate.Controls.Add(Me.cmdSCACancel)
        Me.SCAFraupdate.Controls.Add(Me.cmdSCAOk)
        Me.SCAFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SCAFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.SCAFraupdate.Name = "SCAFraupdate"
        Me.SCAFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.SCAFraupdate.TabIndex = 9
        Me.SCAFraupdate.TabStop = False
        Me.SCAFraupdate.Text = "Update"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(34, 127)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(61, 13)
        Me.Label217.TabIndex = 34
        Me.Label217.Text = "Tariff REF :"
        '
        'SCAdtpDateREF
        '
        Me.SCAdtpDateREF.Location = New System.Drawing.Point(96, 150)
        Me.SCAdtpDateREF.Name = "SCAdtpDateREF"
        Me.SCAdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.SCAdtpDateREF.TabIndex = 33
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(36, 153)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(60, 13)
        Me.Label218.TabIndex = 32
        Me.Label218.Text = "Date REF :"
        '
        'SCAtxtTariffREF
        '
        Me.SCAtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SCAtxtTariffREF.Location = New System.Drawing.Point(96, 127)
        Me.SCAtxtTariffREF.MaxLength = 5
        Me.SCAtxtTariffREF.Name = "SCAtxtTariffREF"
        Me.SCAtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.SCAtxtTariffREF.TabIndex = 31
        '
        'SCAdtpDateExp
        '
        Me.SCAdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.SCAdtpDateExp.Name = "SCAdtpDateExp"
        Me.SCAdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.SCAdtpDateExp.TabIndex = 30
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(36, 81)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(57, 13)
        Me.Label192.TabIndex = 29
        Me.Label192.Text = "Date Exp :"
        '
        'grpSCATariff
        '
        Me.grpSCATariff.Controls.Add(Me.Label91)
        Me.grpSCATariff.Controls.Add(Me.Label92)
        Me.grpSCATariff.Controls.Add(Me.Label93)
        Me.grpSCATariff.Controls.Add(Me.Label94)
        Me.grpSCATariff.Controls.Add(Me.Label95)
        Me.grpSCATariff.Controls.Add(Me.Label96)
        Me.grpSCATariff.Controls.Add(Me.Label97)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt40RH)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt40RF)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt20RF)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt45HC)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt40HC)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt40GP)
        Me.grpSCATariff.Controls.Add(Me.SCAtxt20GP)
        Me.grpSCATariff.Location = New System.Drawing.Point(368, 19)
        Me.grpSCATariff.Name = "grpSCATariff"
        Me.grpSCATariff.Size = New System.Drawing.Size(316, 126)
        Me.grpSCATariff.TabIndex = 6
        Me.grpSCATariff.TabStop = False
        Me.grpSCATariff.Text = "Tariff"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(179, 75)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(41, 13)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "40RH :"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(179, 49)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(39, 13)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "40RF :"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(179, 18)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(39, 13)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "20RF :"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(17, 101)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 13)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "45HC :"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(17, 75)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(40, 13)
        Me.Label95.TabIndex = 0
        Me.Label95.Text = "40HC :"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(17, 46)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(40, 13)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = "40GP :"
    End Sub

End Class

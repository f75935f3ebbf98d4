Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TextBox4.Size = New System.Drawing.Size(87, 20)
        Me.TextBox4.TabIndex = 2
        Me.TextBox5.Location = New System.Drawing.Point(59, 72)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(87, 20)
        Me.TextBox5.TabIndex = 2
        Me.TextBox6.Location = New System.Drawing.Point(59, 43)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(87, 20)
        Me.TextBox6.TabIndex = 2
        Me.TextBox7.Location = New System.Drawing.Point(59, 15)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(87, 20)
        Me.TextBox7.TabIndex = 2
        Me.cboWUSPOD.FormattingEnabled = True
        Me.cboWUSPOD.Location = New System.Drawing.Point(101, 129)
        Me.cboWUSPOD.Name = "cboWUSPOD"
        Me.cboWUSPOD.Size = New System.Drawing.Size(200, 21)
        Me.cboWUSPOD.TabIndex = 5
        Me.cboWUSPOL.FormattingEnabled = True
        Me.cboWUSPOL.Location = New System.Drawing.Point(101, 79)
        Me.cboWUSPOL.Name = "cboWUSPOL"
        Me.cboWUSPOL.Size = New System.Drawing.Size(200, 21)
        Me.cboWUSPOL.TabIndex = 5
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(33, 155)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "POD Name :"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(64, 132)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "POD :"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(35, 105)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "POL Name :"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(66, 82)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "POL :"
        Me.dtpWUSDate.Location = New System.Drawing.Point(101, 52)
        Me.dtpWUSDate.Name = "dtpWUSDate"
        Me.dtpWUSDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpWUSDate.TabIndex = 3
        Me.TextBox8.Location = New System.Drawing.Point(101, 152)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(200, 20)
        Me.TextBox8.TabIndex = 2
        Me.TextBox9.Location = New System.Drawing.Point(101, 102)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(200, 20)
        Me.TextBox9.TabIndex = 2
        Me.txtWUSMarketCode.Location = New System.Drawing.Point(101, 26)
        Me.txtWUSMarketCode.Name = "txtWUSMarketCode"
        Me.txtWUSMarketCode.Size = New System.Drawing.Size(200, 20)
        Me.txtWUSMarketCode.TabIndex = 2
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(64, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Date :"
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(26, 29)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(74, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Market Code :"
        Me.cmdWUSOk.Location = New System.Drawing.Point(0, 1000)
        Me.cmdWUSOk.Name = "cmdWUSOk"
        Me.cmdWUSOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdWUSOk.TabIndex = 0
        Me.cmdWUSOk.Text = "&Ok"
        Me.cmdWUSOk.UseVisualStyleBackColor = True
        Me.grpAMETariff.Controls.Add(Me.Label131)
        Me.grpAMETariff.Controls.Add(Me.Label132)
        Me.grpAMETariff.Controls.Add(Me.Label133)
        Me.grpAMETariff.Controls.Add(Me.Label134)
        Me.grpAMETariff.Controls.Add(Me.Label135)
        Me.grpAMETariff.Controls.Add(Me.Label136)
        Me.grpAMETariff.Controls.Add(Me.Label137)
        Me.grpAMETariff.Controls.Add(Me.TextBox83)
        Me.grpAMETariff.Controls.Add(Me.TextBox84)
        Me.grpAMETariff.Controls.Add(Me.TextBox85)
        Me.grpAMETariff.Controls.Add(Me.TextBox86)
        Me.grpAMETariff.Controls.Add(Me.TextBox87)
        Me.grpAMETariff.Controls.Add(Me.TextBox88)
        Me.grpAMETariff.Controls.Add(Me.TextBox89)
        Me.grpAMETariff.Location = New System.Drawing.Point(368, 19)
        Me.grpAMETariff.Name = "grpAMETariff"
        Me.grpAMETariff.Size = New System.Drawing.Size(316, 126)
        Me.grpAMETariff.TabIndex = 6
        Me.grpAMETariff.TabStop = False
        Me.grpAMETariff.Text = "Tariff"
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(179, 75)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(41, 13)
        Me.Label131.TabIndex = 0
        Me.Label131.Text = "40RH :"
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(179, 49)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(39, 13)
        Me.Label132.TabIndex = 0
        Me.Label132.Text = "40RF :"
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(179, 18)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(39, 13)
        Me.Label133.TabIndex = 0
        Me.Label133.Text = "20RF :"
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(17, 101)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(40, 13)
        Me.Label134.TabIndex = 0
        Me.Label134.Text = "45HC :"
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(17, 75)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(40, 13)
        Me.Label135.TabIndex = 0
        Me.Label135.Text = "40HC :"
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(17, 46)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(40, 13)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "40GP :"
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(17, 18)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 13)
        Me.Label137.TabIndex = 0
        Me.Label137.Text = "20GP :"
        Me.TextBox83.Location = New System.Drawing.Point(221, 72)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(87, 20)
        Me.TextBox83.TabIndex = 2
        Me.TextBox84.Location = New System.Drawing.Point(221, 46)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(87, 20)
        Me.TextBox84.TabIndex = 2
        Me.TextBox85.Location = New System.Drawing.Point(221, 15)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(87, 20)
        Me.TextBox85.TabIndex = 2
        Me.TextBox86.Location = New System.Drawing.Point(59, 98)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(87, 20)
        Me.TextBox86.TabIndex = 2
        Me.TextBox87.Location = New System.Drawing.Point(59, 72)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(87, 20)
        Me.TextBox87.TabIndex = 2
        Me.TextBox88.Location = New System.Drawing.Point(59, 43)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(87, 20)
        Me.TextBox88.TabIndex = 2
        Me.TextBox89.Location = New System.Drawing.Point(59, 15)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(87, 20)
        Me.TextBox89.TabIndex = 2
        Me.cboAMEPOD.FormattingEnabled = True
        Me.cboAMEPOD.Location = New System.Drawing.Point(101, 129)
        Me.cboAMEPOD.Name = "cboAMEPOD"
        Me.cboAMEPOD.Size = New System.Drawing.Size(200, 21)
        Me.cboAMEPOD.TabIndex = 5
        Me.cboAMEPOL.FormattingEnabled = True
        Me.cboAMEPOL.Location = New System.Drawing.Point(101, 79)
        Me.cboAMEPOL.Name = "cboAMEPOL"
        Me.cboAMEPOL.Size = New System.Drawing.Size(200, 21)
        Me.cboAMEPOL.TabIndex = 5
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(33, 155)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(67, 13)
        Me.Label138.TabIndex = 4
        Me.Label138.Text = "POD Name :"
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(64, 132)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(36, 13)
        Me.Label139.TabIndex = 4
        Me.Label139.Text = "POD :"
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(35, 105)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(65, 13)
        Me.Label140.TabIndex = 4
        Me.Label140.Text = "POL Name :"
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(66, 82)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(34, 13)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "POL :"
        Me.dtpAMEDate.Location = New System.Drawing.Point(101, 52)
        Me.dtpAMEDate.Name = "dtpAMEDate"
        Me.dtpAMEDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpAMEDate.TabIndex = 3
        Me.TextBox90.Location = New System.Drawing.Point(101, 152)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(200, 20)
        Me.TextBox90.TabIndex = 2
        Me.TextBox91.Location = New System.Drawing.Point(101, 102)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(200, 20)
        Me.TextBox91.TabIndex = 2
        Me.txtAMEMarketCode.Location = New System.Drawing.Point(101, 26)
        Me.txtAMEMarketCode.Name = "txtAMEMarketCode"
        Me.txtAMEMarketCode.Size = New System.Drawing.Size(200, 20)
        Me.txtAMEMarketCode.TabIndex = 2
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(64, 55)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(36, 13)
        Me.Label142.TabIndex = 1
        Me.Label142.Text = "Date :"
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(26, 29)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(74, 13)
        Me.Label143.TabIndex = 1
        Me.Label143.Text = "Market Code :"
        Me.cmdAMEOk.Location = New System.Drawing.Point(609, 152)
        Me.cmdAMEOk.Name = "cmdAMEOk"
        Me.cmdAMEOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdAMEOk.TabIndex = 0
        Me.cmdAMEOk.Text = "&Ok"
        Me.cmdAMEOk.UseVisualStyleBackColor = True
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem, Me.InsertToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.mnuExportExcel, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(891, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.SearchToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.SearchToolStripMenuItem.Text = "Search"
        Me.InsertToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.InsertToolStripMenuItem.Text = "Insert"
        Me.EditToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        Me.DeleteToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        Me.mnuExportExcel.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuExportExcel.Name = "mnuExportExcel"
        Me.mnuExportExcel.Size = New System.Drawing.Size(79, 20)
        Me.mnuExportExcel.Text = "Export Excel"
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.TabEUS.Controls.Add(Me.EUSFraupdate)
        Me.TabEUS.Controls.Add(Me.dgdEUS)
        Me.TabEUS.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabEUS.Location = New System.Drawing.Point(4, 22)
        Me.TabEUS.Name = "TabEUS"
        Me.TabEUS.Size = New System.Drawing.Size(883, 448)
        Me.TabEUS.TabIndex = 14
        Me.TabEUS.Text = "EUS"
        Me.TabEUS.UseVisualStyleBackColor = True
        Me.EUSFraupdate.Controls.Add(Me.Label219)
        Me.EUSFraupdate.Controls.Add(Me.EUSdtpDateREF)
        Me.EUSFraupdate.Controls.Add(Me.Label220)
        Me.EUSFraupdate.Controls.Add(Me.EUStxtTariffREF)
        Me.EUSFraupdate.Controls.Add(Me.EUSdtpDateExp)
        Me.EUSFraupdate.Controls.Add(Me.Label193)
        Me.EUSFraupdate.Controls.Add(Me.grpEUSTariff)
        Me.EUSFraupdate.Controls.Add(Me.Label188)
        Me.EUSFraupdate.Controls.Add(Me.Label189)
        Me.EUSFraupdate.Controls.Add(Me.EUSdtpDate)
        Me.EUSFraupdate.Controls.Add(Me.EUStxtPOD)
        Me.EUSFraupdate.Controls.Add(Me.EUStxtPOL)
        Me.EUSFraupdate.Controls.Add(Me.EUStxtMarketCode)
        Me.EUSFraupdate.Controls.Add(Me.Label190)
        Me.EUSFraupdate.Controls.Add(Me.Label191)
        Me.EUSFraupdate.Controls.Add(Me.cmdEUSCancel)
        Me.EUSFraupdate.Controls.Add(Me.cmdEUSOk)
        Me.EUSFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EUSFraupdate.Location = New System.Drawing.Point(0, 270)
        Me.EUSFraupdate.Name = "EUSFraupdate"
        Me.EUSFraupdate.Size = New System.Drawing.Size(883, 178)
        Me.EUSFraupdate.TabIndex = 7
        Me.EUSFraupdate.TabStop = False
        Me.EUSFraupdate.Text = "Update"
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(34, 129)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(61, 13)
        Me.Label219.TabIndex = 36
        Me.Label219.Text = "Tariff REF :"
        Me.EUSdtpDateREF.Location = New System.Drawing.Point(96, 152)
        Me.EUSdtpDateREF.Name = "EUSdtpDateREF"
        Me.EUSdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.EUSdtpDateREF.TabIndex = 35
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(36, 155)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(60, 13)
        Me.Label220.TabIndex = 34
        Me.Label220.Text = "Date REF :"
        Me.EUStxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EUStxtTariffREF.Location = New System.Drawing.Point(96, 129)
        Me.EUStxtTariffREF.MaxLength = 5
        Me.EUStxtTariffREF.Name = "EUStxtTariffREF"
        Me.EUStxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.EUStxtTariffREF.TabIndex = 33
        Me.EUSdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.EUSdtpDateExp.Name = "EUSdtpDateExp"
        Me.EUSdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.EUSdtpDateExp.TabIndex = 32
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(36, 81)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(57, 13)
        Me.Label193.TabIndex = 31
        Me.Label193.Text = "Date Exp :"
        Me.grpEUSTariff.Controls.Add(Me.Label181)
        Me.grpEUSTariff.Controls.Add(Me.Label182)
        Me.grpEUSTariff.Controls.Add(Me.Label183)
        Me.grpEUSTariff.Controls.Add(Me.Label184)
        Me.grpEUSTariff.Controls.Add(Me.Label185)
        Me.grpEUSTariff.Controls.Add(Me.Label186)
        Me.grpEUSTariff.Controls.Add(Me.Label187)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt40RH)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt40RF)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt20RF)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt45HC)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt40HC)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt40GP)
        Me.grpEUSTariff.Controls.Add(Me.EUStxt20GP)
        Me.grpEUSTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpEUSTariff.Name = "grpEUSTariff"
        Me.grpEUSTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpEUSTariff.TabIndex = 6
        Me.grpEUSTariff.TabStop = False
        Me.grpEUSTariff.Text = "Tariff"
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(179, 75)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(41, 13)
        Me.Label181.TabIndex = 0
        Me.Label181.Text = "40RH :"
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(179, 49)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(39, 13)
        Me.Label182.TabIndex = 0
        Me.Label182.Text = "40RF :"
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(179, 18)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(39, 13)
        Me.Label183.TabIndex = 0
        Me.Label183.Text = "20RF :"
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(17, 101)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(40, 13)
        Me.Label184.TabIndex = 0
        Me.Label184.Text = "45HC :"
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(17, 75)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(40, 13)
        Me.Label185.TabIndex = 0
        Me.Label185.Text = "40HC :"
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(17, 46)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(40, 13)
        Me.Label186.TabIndex = 0
        Me.Label186.Text = "40GP :"
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(17, 18)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(40, 13)
        Me.Label187.TabIndex = 0
        Me.Label187.Text = "20GP :"
        Me.EUStxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.EUStxt40RH.Name = "EUStxt40RH"
        Me.EUStxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt40RH.TabIndex = 6
        Me.EUStxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.EUStxt40RF.Name = "EUStxt40RF"
        Me.EUStxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt40RF.TabIndex = 5
        Me.EUStxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.EUStxt20RF.Name = "EUStxt20RF"
        Me.EUStxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt20RF.TabIndex = 4
        Me.EUStxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.EUStxt45HC.Name = "EUStxt45HC"
        Me.EUStxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt45HC.TabIndex = 3
        Me.EUStxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.EUStxt40HC.Name = "EUStxt40HC"
        Me.EUStxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt40HC.TabIndex = 2
        Me.EUStxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.EUStxt40GP.Name = "EUStxt40GP"
        Me.EUStxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt40GP.TabIndex = 1
        Me.EUStxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.EUStxt20GP.Name = "EUStxt20GP"
        Me.EUStxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.EUStxt20GP.TabIndex = 0
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(170, 111)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(64, 13)
        Me.Label188.TabIndex = 4
        Me.Label188.Text = "POD Code :"
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(31, 108)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(62, 13)
        Me.Label189.TabIndex = 4
        Me.Label189.Text = "POL Code :"
        Me.EUSdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.EUSdtpDate.Name = "EUSdtpDate"
        Me.EUSdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.EUSdtpDate.TabIndex = 1
        Me.EUStxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EUStxtPOD.Location = New System.Drawing.Point(237, 106)
        Me.EUStxtPOD.MaxLength = 5
        Me.EUStxtPOD.Name = "EUStxtPOD"
        Me.EUStxtPOD.Size = New System.Drawing.Size(59, 20)
        Me.EUStxtPOD.TabIndex = 3
        Me.EUStxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EUStxtPOL.Location = New System.Drawing.Point(96, 106)
        Me.EUStxtPOL.MaxLength = 5
        Me.EUStxtPOL.Name = "EUStxtPOL"
        Me.EUStxtPOL.Size = New System.Drawing.Size(59, 20)
        Me.EUStxtPOL.TabIndex = 2
        Me.EUStxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.EUStxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.EUStxtMarketCode.Name = "EUStxtMarketCode"
        Me.EUStxtMarketCode.ReadOnly = True
        Me.EUStxtMarketCode.Size = New System.Drawing.Size(59, 20)
        Me.EUStxtMarketCode.TabIndex = 0
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(57, 55)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(36, 13)
        Me.Label190.TabIndex = 1
        Me.Label190.Text = "Date :"
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(19, 26)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(74, 13)
        Me.Label191.TabIndex = 1
        Me.Label191.Text = "Market Code :"
        Me.cmdEUSCancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdEUSCancel.Name = "cmdEUSCancel"
        Me.cmdEUSCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdEUSCancel.TabIndex = 5
        Me.cmdEUSCancel.Text = "&Cancel"
        Me.cmdEUSCancel.UseVisualStyleBackColor = True
        Me.cmdEUSOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdEUSOk.Name = "cmdEUSOk"
        Me.cmdEUSOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdEUSOk.TabIndex = 4
        Me.cmdEUSOk.Text = "&Ok"
        Me.cmdEUSOk.UseVisualStyleBackColor = True
        Me.dgdEUS.AllowUserToAddRows = False
        Me.dgdEUS.AllowUserToDeleteRows = False
        Me.dgdEUS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgdEUS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdEUS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EUSFreightTariffID, Me.EUSMarketCode, Me.EUSDate, Me.EUSDateExp, Me.EUSPOL, Me.EUSPOD, Me.EUSTariffREF, Me.EUSDateREF, Me.EUSGP20, Me.EUSGP40, Me.EUSHC40, Me.EUSHC45, Me.EUSRF20, Me.EUSRF40, Me.EUSRH40, Me.EUSUserID, Me.EUSUpdateTime, Me.EUSApprove})
        Me.dgdEUS.ContextMenuStrip = Me.ctmEUS
        Me.dgdEUS.Location = New System.Drawing.Point(0, 0)
        Me.dgdEUS.Name = "dgdEUS"
        Me.dgdEUS.ReadOnly = True
        Me.dgdEUS.Size = New System.Drawing.Size(882, 244)
        Me.dgdEUS.TabIndex = 6
        Me.EUSFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.EUSFreightTariffID.HeaderText = "FreightTariffID"
        Me.EUSFreightTariffID.Name = "EUSFreightTariffID"
        Me.EUSFreightTariffID.ReadOnly = True
        Me.EUSFreightTariffID.Visible = False
        Me.EUSMarketCode.DataPropertyName = "MarketCode"
        Me.EUSMarketCode.HeaderText = "Market Code"
        Me.EUSMarketCode.Name = "EUSMarketCode"
        Me.EUSMarketCode.ReadOnly = True
        Me.EUSDate.DataPropertyName = "Date"
        Me.EUSDate.HeaderText = "Date"
        Me.EUSDate.Name = "EUSDate"
        Me.EUSDate.ReadOnly = True
        Me.EUSDateExp.DataPropertyName = "DateExp"
        Me.EUSDateExp.HeaderText = "Date Exp"
        Me.EUSDateExp.Name = "EUSDateExp"
        Me.EUSDateExp.ReadOnly = True
        Me.EUSPOL.DataPropertyName = "POL"
        Me.EUSPOL.HeaderText = "POL"
        Me.EUSPOL.Name = "EUSPOL"
        Me.EUSPOL.ReadOnly = True
        Me.EUSPOD.DataPropertyName = "POD"
        Me.EUSPOD.HeaderText = "POD"
        Me.EUSPOD.Name = "EUSPOD"
        Me.EUSPOD.ReadOnly = True
        Me.EUSTariffREF.DataPropertyName = "TariffREF"
        Me.EUSTariffREF.HeaderText = "Tariff REF"
        Me.EUSTariffREF.Name = "EUSTariffREF"
        Me.EUSTariffREF.ReadOnly = True
        Me.EUSDateREF.DataPropertyName = "DateREF"
        Me.EUSDateREF.HeaderText = "Date REF"
        Me.EUSDateREF.Name = "EUSDateREF"
        Me.EUSDateREF.ReadOnly = True
        Me.EUSGP20.DataPropertyName = "GP20"
        Me.EUSGP20.HeaderText = "20GP"
        Me.EUSGP20.Name = "EUSGP20"
        Me.EUSGP20.ReadOnly = True
        Me.EUSGP40.DataPropertyName = "GP40"
        Me.EUSGP40.HeaderText = "40GP"
        Me.EUSGP40.Name = "EUSGP40"
        Me.EUSGP40.ReadOnly = True
        Me.EUSHC40.DataPropertyName = "HC40"
        Me.EUSHC40.HeaderText = "40HC"
        Me.EUSHC40.Name = "EUSHC40"
        Me.EUSHC40.ReadOnly = True
        Me.EUSHC45.DataPropertyName = "HC45"
        Me.EUSHC45.HeaderText = "45HC"
        Me.EUSHC45.Name = "EUSHC45"
        Me.EUSHC45.ReadOnly = True
        Me.EUSRF20.DataPropertyName = "RF20"
        Me.EUSRF20.HeaderText = "20RF"
        Me.EUSRF20.Name = "EUSRF20"
        Me.EUSRF20.ReadOnly = True
        Me.EUSRF40.DataPropertyName = "RF40"
        Me.EUSRF40.HeaderText = "40RF"
        Me.EUSRF40.Name = "EUSRF40"
        Me.EUSRF40.ReadOnly = True
        Me.EUSRH40.DataPropertyName = "RH40"
        Me.EUSRH40.HeaderText = "40RH"
        Me.EUSRH40.Name = "EUSRH40"
        Me.EUSRH40.ReadOnly = True
        Me.EUSUserID.DataPropertyName = "UserID"
        Me.EUSUserID.HeaderText = "UserID"
        Me.EUSUserID.Name = "EUSUserID"
        Me.EUSUserID.ReadOnly = True
        Me.EUSUpdateTime.DataPropertyName = "UpdateTime"
        Me.EUSUpdateTime.HeaderText = "Update Time"
        Me.EUSUpdateTime.Name = "EUSUpdateTime"
        Me.EUSUpdateTime.ReadOnly = True
        Me.EUSApprove.DataPropertyName = "Approve"
        Me.EUSApprove.HeaderText = "Approve"
        Me.EUSApprove.Name = "EUSApprove"
        Me.EUSApprove.ReadOnly = True
        Me.ctmEUS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EUSExportEXCEL})
        Me.ctmEUS.Name = "ctmEUS"
        Me.ctmEUS.Size = New System.Drawing.Size(159, 26)
        Me.EUSExportEXCEL.Name = "EUSExportEXCEL"
        Me.EUSExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.EUSExportEXCEL.Text = "Export (EXCEL)"
        Me.TabAFR.Controls.Add(Me.dgdAFR)
        Me.TabAFR.Controls.Add(Me.AFRFraupdate)
        Me.TabAFR.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabAFR.Location = New System.Drawing.Point(4, 22)
        Me.TabAFR.Name = "TabAFR"
        Me.TabAFR.Size = New System.Drawing.Size(883, 448)
        Me.TabAFR.TabIndex = 13
        Me.TabAFR.Text = "AFR"
        Me.TabAFR.UseVisualStyleBackColor = True
        Me.dgdAFR.AllowUserToAddRows = False
        Me.dgdAFR.AllowUserToDeleteRows = False
        Me.dgdAFR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgdAFR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdAFR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AFRFreightTariffID, Me.AFRMarketCode, Me.AFRDate, Me.AFRDateExp, Me.AFRTariffREF, Me.AFRDateREF, Me.AFRPOL, Me.AFRPOD, Me.AFRGP20, Me.AFRGP40, Me.AFRHC40, Me.AFRHC45, Me.AFRRF20, Me.AFRRF40, Me.AFRRH40, Me.AFRUserID, Me.AFRUpdateTime, Me.AFRApprove})
        Me.dgdAFR.ContextMenuStrip = Me.ctmAFR
        Me.dgdAFR.Location = New System.Drawing.Point(0, 0)
        Me.dgdAFR.Name = "dgdAFR"
        Me.dgdAFR.ReadOnly = True
        Me.dgdAFR.Size = New System.Drawing.Size(882, 244)
        Me.dgdAFR.TabIndex = 6
        Me.AFRFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.AFRFreightTariffID.HeaderText = "FreightTariffID"
        Me.AFRFreightTariffID.Name = "AFRFreightTariffID"
        Me.AFRFreightTariffID.ReadOnly = True
        Me.AFRFreightTariffID.Visible = False
        Me.AFRMarketCode.DataPropertyName = "MarketCode"
        Me.AFRMarketCode.HeaderText = "Market Code"
        Me.AFRMarketCode.Name = "AFRMarketCode"
        Me.AFRMarketCode.ReadOnly = True
        Me.AFRDate.DataPropertyName = "Date"
        Me.AFRDate.HeaderText = "Date"
        Me.AFRDate.Name = "AFRDate"
        Me.AFRDate.ReadOnly = True
        Me.AFRDateExp.DataPropertyName = "DateExp"
        Me.AFRDateExp.HeaderText = "Date EXP"
        Me.AFRDateExp.Name = "AFRDateExp"
        Me.AFRDateExp.ReadOnly = True
        Me.AFRTariffREF.DataPropertyName = "TariffREF"
        Me.AFRTariffREF.HeaderText = "Tariff Ref"
        Me.AFRTariffREF.Name = "AFRTariffREF"
        Me.AFRTariffREF.ReadOnly = True
        Me.AFRDateREF.DataPropertyName = "DateREF"
        Me.AFRDateREF.HeaderText = "Date REF"
        Me.AFRDateREF.Name = "AFRDateREF"
        Me.AFRDateREF.ReadOnly = True
        Me.AFRPOL.DataPropertyName = "POL"
        Me.AFRPOL.HeaderText = "POL"
        Me.AFRPOL.Name = "AFRPOL"
        Me.AFRPOL.ReadOnly = True
        Me.AFRPOD.DataPropertyName = "POD"
        Me.AFRPOD.HeaderText = "POD"
        Me.AFRPOD.Name = "AFRPOD"
        Me.AFRPOD.ReadOnly = True
        Me.AFRGP20.DataPropertyName = "GP20"
        Me.AFRGP20.HeaderText = "20GP"
        Me.AFRGP20.Name = "AFRGP20"
        Me.AFRGP20.ReadOnly = True
        Me.AFRGP40.DataPropertyName = "GP40"
        Me.AFRGP40.HeaderText = "40GP"
        Me.AFRGP40.Name = "AFRGP40"
        Me.AFRGP40.ReadOnly = True
        Me.AFRHC40.DataPropertyName = "HC40"
        Me.AFRHC40.HeaderText = "40HC"
        Me.AFRHC40.Name = "AFRHC40"
        Me.AFRHC40.ReadOnly = True
        Me.AFRHC45.DataPropertyName = "HC45"
        Me.AFRHC45.HeaderText = "45HC"
        Me.AFRHC45.Name = "AFRHC45"
        Me.AFRHC45.ReadOnly = True
        Me.AFRRF20.DataPropertyName = "RF20"
        Me.AFRRF20.HeaderText = "20RF"
        Me.AFRRF20.Name = "AFRRF20"
        Me.AFRRF20.ReadOnly = True
        Me.AFRRF40.DataPropertyName = "RF40"
        Me.AFRRF40.HeaderText = "40RF"
        Me.AFRRF40.Name = "AFRRF40"
        Me.AFRRF40.ReadOnly = True
        Me.AFRRH40.DataPropertyName = "RH40"
        Me.AFRRH40.HeaderText = "40RH"
        Me.AFRRH40.Name = "AFRRH40"
        Me.AFRRH40.ReadOnly = True
        Me.AFRUserID.DataPropertyName = "UserID"
        Me.AFRUserID.HeaderText = "UserID"
        Me.AFRUserID.Name = "AFRUserID"
        Me.AFRUserID.ReadOnly = True
        Me.AFRUpdateTime.DataPropertyName = "UpdateTime"
        Me.AFRUpdateTime.HeaderText = "Update Time"
        Me.AFRUpdateTime.Name = "AFRUpdateTime"
        Me.AFRUpdateTime.ReadOnly = True
        Me.AFRApprove.DataPropertyName = "Approve"
        Me.AFRApprove.HeaderText = "Approve"
        Me.AFRApprove.Name = "AFRApprove"
        Me.AFRApprove.ReadOnly = True
        Me.ctmAFR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AFRExportEXCEL})
        Me.ctmAFR.Name = "ctmAFR"
        Me.ctmAFR.Size = New System.Drawing.Size(159, 26)
        Me.AFRExportEXCEL.Name = "AFRExportEXCEL"
        Me.AFRExportEXCEL.Size = New System.Drawing.Size(158, 22)
        Me.AFRExportEXCEL.Text = "Export (EXCEL)"
        Me.AFRFraupdate.Controls.Add(Me.Label195)
        Me.AFRFraupdate.Controls.Add(Me.AFRdtpDateREF)
        Me.AFRFraupdate.Controls.Add(Me.Label196)
        Me.AFRFraupdate.Controls.Add(Me.AFRdtpDateExp)
        Me.AFRFraupdate.Controls.Add(Me.Label113)
        Me.AFRFraupdate.Controls.Add(Me.grpAFRTariff)
        Me.AFRFraupdate.Controls.Add(Me.Label177)
        Me.AFRFraupdate.Controls.Add(Me.Label178)
        Me.AFRFraupdate.Controls.Add(Me.AFRdtpDate)
        Me.AFRFraupdate.Controls.Add(Me.AFRtxtPOD)
        Me.AFRFraupdate.Controls.Add(Me.AFRtxtTariffREF)
        Me.AFRFraupdate.Controls.Add(Me.AFRtxtPOL)
        Me.AFRFraupdate.Controls.Add(Me.AFRtxtMarketCode)
        Me.AFRFraupdate.Controls.Add(Me.Label179)
        Me.AFRFraupdate.Controls.Add(Me.Label180)
        Me.AFRFraupdate.Controls.Add(Me.cmdAFRCancel)
        Me.AFRFraupdate.Controls.Add(Me.cmdAFROk)
        Me.AFRFraupdate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AFRFraupdate.Location = New System.Drawing.Point(0, 263)
        Me.AFRFraupdate.Name = "AFRFraupdate"
        Me.AFRFraupdate.Size = New System.Drawing.Size(883, 185)
        Me.AFRFraupdate.TabIndex = 5
        Me.AFRFraupdate.TabStop = False
        Me.AFRFraupdate.Text = "Update"
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(34, 132)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(61, 13)
        Me.Label195.TabIndex = 9
        Me.Label195.Text = "Tariff REF :"
        Me.AFRdtpDateREF.Location = New System.Drawing.Point(96, 155)
        Me.AFRdtpDateREF.Name = "AFRdtpDateREF"
        Me.AFRdtpDateREF.Size = New System.Drawing.Size(200, 20)
        Me.AFRdtpDateREF.TabIndex = 8
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(36, 158)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(60, 13)
        Me.Label196.TabIndex = 7
        Me.Label196.Text = "Date REF :"
        Me.AFRdtpDateExp.Location = New System.Drawing.Point(96, 78)
        Me.AFRdtpDateExp.Name = "AFRdtpDateExp"
        Me.AFRdtpDateExp.Size = New System.Drawing.Size(200, 20)
        Me.AFRdtpDateExp.TabIndex = 8
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(36, 81)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(57, 13)
        Me.Label113.TabIndex = 7
        Me.Label113.Text = "Date Exp :"
        Me.grpAFRTariff.Controls.Add(Me.Label170)
        Me.grpAFRTariff.Controls.Add(Me.Label171)
        Me.grpAFRTariff.Controls.Add(Me.Label172)
        Me.grpAFRTariff.Controls.Add(Me.Label173)
        Me.grpAFRTariff.Controls.Add(Me.Label174)
        Me.grpAFRTariff.Controls.Add(Me.Label175)
        Me.grpAFRTariff.Controls.Add(Me.Label176)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt40RH)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt40RF)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt20RF)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt45HC)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt40HC)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt40GP)
        Me.grpAFRTariff.Controls.Add(Me.AFRtxt20GP)
        Me.grpAFRTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpAFRTariff.Name = "grpAFRTariff"
        Me.grpAFRTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpAFRTariff.TabIndex = 6
        Me.grpAFRTariff.TabStop = False
        Me.grpAFRTariff.Text = "Tariff"
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(179, 75)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(41, 13)
        Me.Label170.TabIndex = 0
        Me.Label170.Text = "40RH :"
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(179, 49)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(39, 13)
        Me.Label171.TabIndex = 0
        Me.Label171.Text = "40RF :"
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(179, 18)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(39, 13)
        Me.Label172.TabIndex = 0
        Me.Label172.Text = "20RF :"
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(17, 101)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(40, 13)
        Me.Label173.TabIndex = 0
        Me.Label173.Text = "45HC :"
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(17, 75)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(40, 13)
        Me.Label174.TabIndex = 0
        Me.Label174.Text = "40HC :"
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(17, 46)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(40, 13)
        Me.Label175.TabIndex = 0
        Me.Label175.Text = "40GP :"
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(17, 18)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(40, 13)
        Me.Label176.TabIndex = 0
        Me.Label176.Text = "20GP :"
        Me.AFRtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.AFRtxt40RH.Name = "AFRtxt40RH"
        Me.AFRtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt40RH.TabIndex = 6
        Me.AFRtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.AFRtxt40RF.Name = "AFRtxt40RF"
        Me.AFRtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt40RF.TabIndex = 5
        Me.AFRtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.AFRtxt20RF.Name = "AFRtxt20RF"
        Me.AFRtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt20RF.TabIndex = 4
        Me.AFRtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.AFRtxt45HC.Name = "AFRtxt45HC"
        Me.AFRtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt45HC.TabIndex = 3
        Me.AFRtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.AFRtxt40HC.Name = "AFRtxt40HC"
        Me.AFRtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt40HC.TabIndex = 2
        Me.AFRtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.AFRtxt40GP.Name = "AFRtxt40GP"
        Me.AFRtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt40GP.TabIndex = 1
        Me.AFRtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.AFRtxt20GP.Name = "AFRtxt20GP"
        Me.AFRtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.AFRtxt20GP.TabIndex = 0
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(171, 109)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(64, 13)
        Me.Label177.TabIndex = 4
        Me.Label177.Text = "POD Code :"
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(31, 106)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(62, 13)
        Me.Label178.TabIndex = 4
        Me.Label178.Text = "POL Code :"
        Me.AFRdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.AFRdtpDate.Name = "AFRdtpDate"
        Me.AFRdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.AFRdtpDate.TabIndex = 1
        Me.AFRtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AFRtxtPOD.Location = New System.Drawing.Point(238, 104)
        Me.AFRtxtPOD.MaxLength = 5
        Me.AFRtxtPOD.Name = "AFRtxtPOD"
        Me.AFRtxtPOD.Size = New System.Drawing.Size(58, 20)
        Me.AFRtxtPOD.TabIndex = 3
        Me.AFRtxtTariffREF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AFRtxtTariffREF.Location = New System.Drawing.Point(96, 132)
        Me.AFRtxtTariffREF.MaxLength = 5
        Me.AFRtxtTariffREF.Name = "AFRtxtTariffREF"
        Me.AFRtxtTariffREF.Size = New System.Drawing.Size(200, 20)
        Me.AFRtxtTariffREF.TabIndex = 2
        Me.AFRtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AFRtxtPOL.Location = New System.Drawing.Point(96, 104)
        Me.AFRtxtPOL.MaxLength = 5
        Me.AFRtxtPOL.Name = "AFRtxtPOL"
        Me.AFRtxtPOL.Size = New System.Drawing.Size(58, 20)
        Me.AFRtxtPOL.TabIndex = 2
        Me.AFRtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AFRtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.AFRtxtMarketCode.Name = "AFRtxtMarketCode"
        Me.AFRtxtMarketCode.ReadOnly = True
        Me.AFRtxtMarketCode.Size = New System.Drawing.Size(58, 20)
        Me.AFRtxtMarketCode.TabIndex = 0
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(57, 55)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(36, 13)
        Me.Label179.TabIndex = 1
        Me.Label179.Text = "Date :"
        Me.Label180.AutoSize = True
    End Sub

End Class

Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(17, 18)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 13)
        Me.Label97.TabIndex = 0
        Me.Label97.Text = "20GP :"
        '
        'SCAtxt40RH
        '
        Me.SCAtxt40RH.Location = New System.Drawing.Point(221, 72)
        Me.SCAtxt40RH.Name = "SCAtxt40RH"
        Me.SCAtxt40RH.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt40RH.TabIndex = 6
        '
        'SCAtxt40RF
        '
        Me.SCAtxt40RF.Location = New System.Drawing.Point(221, 46)
        Me.SCAtxt40RF.Name = "SCAtxt40RF"
        Me.SCAtxt40RF.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt40RF.TabIndex = 5
        '
        'SCAtxt20RF
        '
        Me.SCAtxt20RF.Location = New System.Drawing.Point(221, 15)
        Me.SCAtxt20RF.Name = "SCAtxt20RF"
        Me.SCAtxt20RF.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt20RF.TabIndex = 4
        '
        'SCAtxt45HC
        '
        Me.SCAtxt45HC.Location = New System.Drawing.Point(59, 98)
        Me.SCAtxt45HC.Name = "SCAtxt45HC"
        Me.SCAtxt45HC.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt45HC.TabIndex = 3
        '
        'SCAtxt40HC
        '
        Me.SCAtxt40HC.Location = New System.Drawing.Point(59, 72)
        Me.SCAtxt40HC.Name = "SCAtxt40HC"
        Me.SCAtxt40HC.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt40HC.TabIndex = 2
        '
        'SCAtxt40GP
        '
        Me.SCAtxt40GP.Location = New System.Drawing.Point(59, 43)
        Me.SCAtxt40GP.Name = "SCAtxt40GP"
        Me.SCAtxt40GP.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt40GP.TabIndex = 1
        '
        'SCAtxt20GP
        '
        Me.SCAtxt20GP.Location = New System.Drawing.Point(59, 15)
        Me.SCAtxt20GP.Name = "SCAtxt20GP"
        Me.SCAtxt20GP.Size = New System.Drawing.Size(87, 20)
        Me.SCAtxt20GP.TabIndex = 0
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(173, 108)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(64, 13)
        Me.Label98.TabIndex = 4
        Me.Label98.Text = "POD Code :"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(31, 105)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(62, 13)
        Me.Label99.TabIndex = 4
        Me.Label99.Text = "POL Code :"
        '
        'SCAdtpDate
        '
        Me.SCAdtpDate.Location = New System.Drawing.Point(96, 52)
        Me.SCAdtpDate.Name = "SCAdtpDate"
        Me.SCAdtpDate.Size = New System.Drawing.Size(200, 20)
        Me.SCAdtpDate.TabIndex = 1
        '
        'SCAtxtPOD
        '
        Me.SCAtxtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SCAtxtPOD.Location = New System.Drawing.Point(240, 103)
        Me.SCAtxtPOD.MaxLength = 5
        Me.SCAtxtPOD.Name = "SCAtxtPOD"
        Me.SCAtxtPOD.Size = New System.Drawing.Size(56, 20)
        Me.SCAtxtPOD.TabIndex = 3
        '
        'SCAtxtPOL
        '
        Me.SCAtxtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SCAtxtPOL.Location = New System.Drawing.Point(96, 103)
        Me.SCAtxtPOL.MaxLength = 5
        Me.SCAtxtPOL.Name = "SCAtxtPOL"
        Me.SCAtxtPOL.Size = New System.Drawing.Size(56, 20)
        Me.SCAtxtPOL.TabIndex = 2
        '
        'SCAtxtMarketCode
        '
        Me.SCAtxtMarketCode.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.SCAtxtMarketCode.Location = New System.Drawing.Point(96, 22)
        Me.SCAtxtMarketCode.Name = "SCAtxtMarketCode"
        Me.SCAtxtMarketCode.ReadOnly = True
        Me.SCAtxtMarketCode.Size = New System.Drawing.Size(56, 20)
        Me.SCAtxtMarketCode.TabIndex = 0
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(57, 55)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(36, 13)
        Me.Label100.TabIndex = 1
        Me.Label100.Text = "Date :"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(19, 26)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(74, 13)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "Market Code :"
        '
        'cmdSCACancel
        '
        Me.cmdSCACancel.Location = New System.Drawing.Point(513, 155)
        Me.cmdSCACancel.Name = "cmdSCACancel"
        Me.cmdSCACancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdSCACancel.TabIndex = 5
        Me.cmdSCACancel.Text = "&Cancel"
        Me.cmdSCACancel.UseVisualStyleBackColor = True
        '
        'cmdSCAOk
        '
        Me.cmdSCAOk.Location = New System.Drawing.Point(608, 155)
        Me.cmdSCAOk.Name = "cmdSCAOk"
        Me.cmdSCAOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdSCAOk.TabIndex = 4
        Me.cmdSCAOk.Text = "&Ok"
        Me.cmdSCAOk.UseVisualStyleBackColor = True
        '
        'EURFreightTariffID
        '
        Me.EURFreightTariffID.DataPropertyName = "FreightTariffID"
        Me.EURFreightTariffID.HeaderText = "FreightTariffID"
        Me.EURFreightTariffID.Name = "EURFreightTariffID"
        Me.EURFreightTariffID.ReadOnly = True
        Me.EURFreightTariffID.Visible = False
        '
        'EURMarketCode
        '
        Me.EURMarketCode.DataPropertyName = "MarketCode"
        Me.EURMarketCode.HeaderText = "Market Code"
        Me.EURMarketCode.Name = "EURMarketCode"
        Me.EURMarketCode.ReadOnly = True
        '
        'EURDate
        '
        Me.EURDate.DataPropertyName = "Date"
        Me.EURDate.HeaderText = "Date"
        Me.EURDate.Name = "EURDate"
        Me.EURDate.ReadOnly = True
        '
        'EURDateExp
        '
        Me.EURDateExp.DataPropertyName = "DateExp"
        Me.EURDateExp.HeaderText = "Date Exp"
        Me.EURDateExp.Name = "EURDateExp"
        Me.EURDateExp.ReadOnly = True
        '
        'EURPOL
        '
        Me.EURPOL.DataPropertyName = "POL"
        Me.EURPOL.HeaderText = "POL"
        Me.EURPOL.Name = "EURPOL"
        Me.EURPOL.ReadOnly = True
        '
        'EURPOD
        '
        Me.EURPOD.DataPropertyName = "POD"
        Me.EURPOD.HeaderText = "POD"
        Me.EURPOD.Name = "EURPOD"
        Me.EURPOD.ReadOnly = True
        '
        'EURTariffREF
        '
        Me.EURTariffREF.DataPropertyName = "tariffREF"
        Me.EURTariffREF.HeaderText = "Tariff REF"
        Me.EURTariffREF.Name = "EURTariffREF"
        Me.EURTariffREF.ReadOnly = True
        '
        'EURDateREF
        '
        Me.EURDateREF.DataPropertyName = "DateREF"
        Me.EURDateREF.HeaderText = "Date REF"
        Me.EURDateREF.Name = "EURDateREF"
        Me.EURDateREF.ReadOnly = True
        '
        'EURGP20
        '
        Me.EURGP20.DataPropertyName = "GP20"
        Me.EURGP20.HeaderText = "20GP"
        Me.EURGP20.Name = "EURGP20"
        Me.EURGP20.ReadOnly = True
        '
        'EURGP40
        '
        Me.EURGP40.DataPropertyName = "GP40"
        Me.EURGP40.HeaderText = "40GP"
        Me.EURGP40.Name = "EURGP40"
        Me.EURGP40.ReadOnly = True
        '
        'EURHC40
        '
        Me.EURHC40.DataPropertyName = "HC40"
        Me.EURHC40.HeaderText = "40HC"
        Me.EURHC40.Name = "EURHC40"
        Me.EURHC40.ReadOnly = True
        '
        'EURHC45
        '
        Me.EURHC45.DataPropertyName = "HC45"
        Me.EURHC45.HeaderText = "45HC"
        Me.EURHC45.Name = "EURHC45"
        Me.EURHC45.ReadOnly = True
        '
        'EURRF20
        '
        Me.EURRF20.DataPropertyName = "RF20"
        Me.EURRF20.HeaderText = "20RF"
        Me.EURRF20.Name = "EURRF20"
        Me.EURRF20.ReadOnly = True
        '
        'EURRF40
        '
        Me.EURRF40.DataPropertyName = "RF40"
        Me.EURRF40.HeaderText = "40RF"
        Me.EURRF40.Name = "EURRF40"
        Me.EURRF40.ReadOnly = True
        '
        'EURRH40
        '
        Me.EURRH40.DataPropertyName = "RH40"
        Me.EURRH40.HeaderText = "40RH"
        Me.EURRH40.Name = "EURRH40"
        Me.EURRH40.ReadOnly = True
        '
        'EURUserID
        '
        Me.EURUserID.DataPropertyName = "UserID"
        Me.EURUserID.HeaderText = "UserID"
        Me.EURUserID.Name = "EURUserID"
        Me.EURUserID.ReadOnly = True
        '
        'EURUpdateTime
        '
        Me.EURUpdateTime.DataPropertyName = "UpdateTime"
        Me.EURUpdateTime.HeaderText = "Update Time"
        Me.EURUpdateTime.Name = "EURUpdateTime"
        Me.EURUpdateTime.ReadOnly = True
        '
        'EURApprove
        '
        Me.EURApprove.DataPropertyName = "Approve"
        Me.EURApprove.HeaderText = "Approve"
        Me.EURApprove.Name = "EURApprove"
        Me.EURApprove.ReadOnly = True
        '
        'frmFreightTariff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 498)
        Me.ContextMenuStrip = Me.ctmEUR
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmFreightTariff"
        Me.Text = "Freight Tariff"
        Me.grpWUSTariff.ResumeLayout(False)
        Me.grpWUSTariff.PerformLayout()
        Me.grpAMETariff.ResumeLayout(False)
        Me.grpAMETariff.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabEUS.ResumeLayout(False)
        Me.EUSFraupdate.ResumeLayout(False)
        Me.EUSFraupdate.PerformLayout()
        Me.grpEUSTariff.ResumeLayout(False)
        Me.grpEUSTariff.PerformLayout()
        CType(Me.dgdEUS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmEUS.ResumeLayout(False)
        Me.TabAFR.ResumeLayout(False)
        CType(Me.dgdAFR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmAFR.ResumeLayout(False)
        Me.AFRFraupdate.ResumeLayout(False)
        Me.AFRFraupdate.PerformLayout()
        Me.grpAFRTariff.ResumeLayout(False)
        Me.grpAFRTariff.PerformLayout()
        Me.TabIND.ResumeLayout(False)
        CType(Me.dgdIND, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmIND.ResumeLayout(False)
        Me.INDFraupdate.ResumeLayout(False)
        Me.INDFraupdate.PerformLayout()
        Me.grpINDTariff.ResumeLayout(False)
        Me.grpINDTariff.PerformLayout()
        Me.TabMED.ResumeLayout(False)
        CType(Me.dgdMED, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmMED.ResumeLayout(False)
        Me.MEDFraupdate.ResumeLayout(False)
        Me.MEDFraupdate.PerformLayout()
        Me.grpMEDTariff.ResumeLayout(False)
        Me.grpMEDTariff.PerformLayout()
        Me.TabSEA.ResumeLayout(False)
        CType(Me.dgdSEA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmSEA.ResumeLayout(False)
        Me.SEAFraupdate.ResumeLayout(False)
        Me.SEAFraupdate.PerformLayout()
        Me.grpSEATariff.ResumeLayout(False)
        Me.grpSEATariff.PerformLayout()
        Me.TabCHI.ResumeLayout(False)
        CType(Me.dgdCHI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmCHI.ResumeLayout(False)
        Me.CHIFraupdate.ResumeLayout(False)
        Me.CHIFraupdate.PerformLayout()
        Me.grpCHITariff.ResumeLayout(False)
        Me.grpCHITariff.PerformLayout()
        Me.TabMid.ResumeLayout(False)
        CType(Me.dgdMID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmMID.ResumeLayout(False)
        Me.MIDFraupdate.ResumeLayout(False)
        Me.MIDFraupdate.PerformLayout()
        Me.grpMIDTariff.ResumeLayout(False)
        Me.grpMIDTariff.PerformLayout()
        Me.TabAUS.ResumeLayout(False)
        CType(Me.dgdAUS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmAUS.ResumeLayout(False)
        Me.AUSFraupdate.ResumeLayout(False)
        Me.AUSFraupdate.PerformLayout()
        Me.grpAUSTariff.ResumeLayout(False)
        Me.grpAUSTariff.PerformLayout()
        Me.TabCan.ResumeLayout(False)
        CType(Me.dgdCAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmCAN.ResumeLayout(False)
        Me.CANFraupdate.ResumeLayout(False)
        Me.CANFraupdate.PerformLayout()
        Me.grpCANTariff.ResumeLayout(False)
        Me.grpCANTariff.PerformLayout()
        Me.TabWUS.ResumeLayout(False)
        CType(Me.dgdWUS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmWUS.ResumeLayout(False)
        Me.WUSFraupdate.ResumeLayout(False)
        Me.WUSFraupdate.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabEUR.ResumeLayout(False)
        Me.EURFraupdate.ResumeLayout(False)
        Me.EURFraupdate.PerformLayout()
        Me.grpEURTariff.ResumeLayout(False)
        Me.grpEURTariff.PerformLayout()
        CType(Me.dgdEUR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmEUR.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabHKG.ResumeLayout(False)
        CType(Me.dgdHKG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmHKG.ResumeLayout(False)
        Me.HKGFraupdate.ResumeLayout(False)
        Me.HKGFraupdate.PerformLayout()
        Me.grpHKGTariff.ResumeLayout(False)
        Me.grpHKGTariff.PerformLayout()
        Me.TabITA.ResumeLayout(False)
        CType(Me.dgdITA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmITA.ResumeLayout(False)
        Me.ITAFraupdate.ResumeLayout(False)
        Me.ITAFraupdate.PerformLayout()
        Me.grpITATariff.ResumeLayout(False)
        Me.grpITATariff.PerformLayout()
        Me.TabSCA.ResumeLayout(False)
        CType(Me.dgdSCA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmSCA.ResumeLayout(False)
        Me.SCAFraupdate.ResumeLayout(False)
        Me.SCAFraupdate.PerformLayout()
        Me.grpSCATariff.ResumeLayout(False)
        Me.grpSCATariff.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

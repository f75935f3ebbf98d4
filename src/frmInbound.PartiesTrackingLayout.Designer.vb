Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'cboitemALVARA
        '
        Me.cboitemALVARA.Size = New System.Drawing.Size(206, 21)
        Me.cboitemALVARA.TabIndex = 306
        Me.cboitemALVARA.Text = "CO-LOADirect customer"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label127.Location = New System.Drawing.Point(302, 303)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(38, 13)
        Me.Label127.TabIndex = 305
        Me.Label127.Text = "Items :"
        '
        'TXTTKHQ
        '
        Me.TXTTKHQ.Location = New System.Drawing.Point(369, 248)
        Me.TXTTKHQ.Name = "TXTTKHQ"
        Me.TXTTKHQ.Size = New System.Drawing.Size(206, 20)
        Me.TXTTKHQ.TabIndex = 303
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label41.Location = New System.Drawing.Point(302, 251)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 13)
        Me.Label41.TabIndex = 304
        Me.Label41.Text = "TKHQ :"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.txtChargeA)
        Me.GroupBox6.Location = New System.Drawing.Point(73, 298)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(223, 73)
        Me.GroupBox6.TabIndex = 302
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Air Information"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label27.Location = New System.Drawing.Point(11, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 13)
        Me.Label27.TabIndex = 302
        Me.Label27.Text = "Chargeable Weight :"
        '
        'txtChargeA
        '
        Me.txtChargeA.BackColor = System.Drawing.Color.MintCream
        Me.txtChargeA.Location = New System.Drawing.Point(121, 17)
        Me.txtChargeA.Name = "txtChargeA"
        Me.txtChargeA.Size = New System.Drawing.Size(90, 20)
        Me.txtChargeA.TabIndex = 301
        '
        'txteta
        '
        Me.txteta.Location = New System.Drawing.Point(370, 112)
        Me.txteta.Name = "txteta"
        Me.txteta.Size = New System.Drawing.Size(100, 20)
        Me.txteta.TabIndex = 300
        '
        'txtetd
        '
        Me.txtetd.Location = New System.Drawing.Point(73, 111)
        Me.txtetd.Name = "txtetd"
        Me.txtetd.Size = New System.Drawing.Size(100, 20)
        Me.txtetd.TabIndex = 299
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label68.Location = New System.Drawing.Point(301, 275)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(59, 13)
        Me.Label68.TabIndex = 275
        Me.Label68.Text = "Paid/Rec :"
        '
        'txtPaidReceived
        '
        Me.txtPaidReceived.Location = New System.Drawing.Point(370, 272)
        Me.txtPaidReceived.Name = "txtPaidReceived"
        Me.txtPaidReceived.Size = New System.Drawing.Size(205, 20)
        Me.txtPaidReceived.TabIndex = 273
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(73, 272)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(223, 20)
        Me.txtRemarks.TabIndex = 272
        '
        'txtBKKComm
        '
        Me.txtBKKComm.Location = New System.Drawing.Point(520, 66)
        Me.txtBKKComm.Name = "txtBKKComm"
        Me.txtBKKComm.Size = New System.Drawing.Size(55, 20)
        Me.txtBKKComm.TabIndex = 2
        Me.txtBKKComm.Text = "0"
        '
        'txtSentHPG
        '
        Me.txtSentHPG.Location = New System.Drawing.Point(520, 37)
        Me.txtSentHPG.Name = "txtSentHPG"
        Me.txtSentHPG.Size = New System.Drawing.Size(55, 20)
        Me.txtSentHPG.TabIndex = 34
        '
        'txtManifest
        '
        Me.txtManifest.Location = New System.Drawing.Point(520, 14)
        Me.txtManifest.Name = "txtManifest"
        Me.txtManifest.Size = New System.Drawing.Size(55, 20)
        Me.txtManifest.TabIndex = 32
        '
        'txtKho
        '
        Me.txtKho.Location = New System.Drawing.Point(73, 247)
        Me.txtKho.Name = "txtKho"
        Me.txtKho.Size = New System.Drawing.Size(223, 20)
        Me.txtKho.TabIndex = 19
        '
        'txtVoyage
        '
        Me.txtVoyage.Location = New System.Drawing.Point(370, 88)
        Me.txtVoyage.Name = "txtVoyage"
        Me.txtVoyage.Size = New System.Drawing.Size(205, 20)
        Me.txtVoyage.TabIndex = 4
        '
        'txtVessel
        '
        Me.txtVessel.Location = New System.Drawing.Point(73, 88)
        Me.txtVessel.Name = "txtVessel"
        Me.txtVessel.Size = New System.Drawing.Size(220, 20)
        Me.txtVessel.TabIndex = 3
        '
        'txtBL_Type
        '
        Me.txtBL_Type.Location = New System.Drawing.Point(370, 188)
        Me.txtBL_Type.Name = "txtBL_Type"
        Me.txtBL_Type.Size = New System.Drawing.Size(205, 20)
        Me.txtBL_Type.TabIndex = 16
        '
        'txtTerms
        '
        Me.txtTerms.Location = New System.Drawing.Point(370, 66)
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Size = New System.Drawing.Size(80, 20)
        Me.txtTerms.TabIndex = 1
        '
        'txtRef
        '
        Me.txtRef.Location = New System.Drawing.Point(73, 66)
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(220, 20)
        Me.txtRef.TabIndex = 0
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label69.Location = New System.Drawing.Point(4, 275)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(55, 13)
        Me.Label69.TabIndex = 274
        Me.Label69.Text = "Remarks :"
        '
        'txtDest
        '
        Me.txtDest.FormattingEnabled = True
        Me.txtDest.Location = New System.Drawing.Point(370, 161)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(205, 21)
        Me.txtDest.TabIndex = 14
        '
        'txtDel
        '
        Me.txtDel.FormattingEnabled = True
        Me.txtDel.Location = New System.Drawing.Point(73, 161)
        Me.txtDel.Name = "txtDel"
        Me.txtDel.Size = New System.Drawing.Size(223, 21)
        Me.txtDel.TabIndex = 13
        '
        'txtPOD
        '
        Me.txtPOD.FormattingEnabled = True
        Me.txtPOD.Location = New System.Drawing.Point(433, 137)
        Me.txtPOD.Name = "txtPOD"
        Me.txtPOD.Size = New System.Drawing.Size(142, 21)
        Me.txtPOD.TabIndex = 12
        '
        'txtPOL
        '
        Me.txtPOL.FormattingEnabled = True
        Me.txtPOL.Location = New System.Drawing.Point(137, 137)
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.Size = New System.Drawing.Size(159, 21)
        Me.txtPOL.TabIndex = 11
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label66.Location = New System.Drawing.Point(451, 70)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(66, 13)
        Me.Label66.TabIndex = 271
        Me.Label66.Text = "BKK Comm :"
        '
        'chkClose
        '
        Me.chkClose.AutoSize = True
        Me.chkClose.Location = New System.Drawing.Point(585, 16)
        Me.chkClose.Name = "chkClose"
        Me.chkClose.Size = New System.Drawing.Size(52, 17)
        Me.chkClose.TabIndex = 33
        Me.chkClose.Text = "Close"
        Me.chkClose.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label60.Location = New System.Drawing.Point(458, 40)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(61, 13)
        Me.Label60.TabIndex = 269
        Me.Label60.Text = "Sent HPG :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label59.Location = New System.Drawing.Point(458, 17)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 13)
        Me.Label59.TabIndex = 267
        Me.Label59.Text = "Manifest :"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label55.Location = New System.Drawing.Point(5, 251)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(32, 13)
        Me.Label55.TabIndex = 265
        Me.Label55.Text = "Kho :"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(476, 110)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(14, 23)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "<"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(179, 110)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(14, 23)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "<"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label16.Location = New System.Drawing.Point(5, 222)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 263
        Me.Label16.Text = "Sale :"
        '
        'cboSale
        '
        Me.cboSale.FormattingEnabled = True
        Me.cboSale.Location = New System.Drawing.Point(73, 218)
        Me.cboSale.Name = "cboSale"
        Me.cboSale.Size = New System.Drawing.Size(223, 21)
        Me.cboSale.TabIndex = 17
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(610, 293)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 23)
        Me.Button5.TabIndex = 21
        Me.Button5.Text = ">"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'cboagency
        '
        Me.cboagency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboagency.FormattingEnabled = True
        Me.cboagency.Location = New System.Drawing.Point(534, 295)
        Me.cboagency.Name = "cboagency"
        Me.cboagency.Size = New System.Drawing.Size(43, 24)
        Me.cboagency.TabIndex = 20
        Me.cboagency.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label15.Location = New System.Drawing.Point(302, 222)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 257
        Me.Label15.Text = "Carrier :"
        '
        'cboCarrier
        '
        Me.cboCarrier.FormattingEnabled = True
        Me.cboCarrier.Location = New System.Drawing.Point(370, 218)
        Me.cboCarrier.Name = "cboCarrier"
        Me.cboCarrier.Size = New System.Drawing.Size(205, 21)
        Me.cboCarrier.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Location = New System.Drawing.Point(5, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 255
        Me.Label14.Text = "Port :"
        '
        'cboCY
        '
        Me.cboCY.FormattingEnabled = True
        Me.cboCY.Location = New System.Drawing.Point(73, 188)
        Me.cboCY.Name = "cboCY"
        Me.cboCY.Size = New System.Drawing.Size(223, 21)
        Me.cboCY.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.Location = New System.Drawing.Point(302, 166)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 253
        Me.Label12.Text = "DEST :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Location = New System.Drawing.Point(5, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.TabIndex = 251
        Me.Label13.Text = "DEL :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Location = New System.Drawing.Point(302, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 249
        Me.Label11.Text = "POD :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.Location = New System.Drawing.Point(5, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 247
        Me.Label10.Text = "POL :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label9.Location = New System.Drawing.Point(301, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 245
        Me.Label9.Text = "ETA :"
        '
        'dtpETA
        '
        Me.dtpETA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETA.Location = New System.Drawing.Point(493, 111)
        Me.dtpETA.Name = "dtpETA"
        Me.dtpETA.Size = New System.Drawing.Size(82, 20)
        Me.dtpETA.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(5, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "ETD :"
        '
        'dtpETD
        '
        Me.dtpETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETD.Location = New System.Drawing.Point(198, 111)
        Me.dtpETD.Name = "dtpETD"
        Me.dtpETD.Size = New System.Drawing.Size(97, 20)
        Me.dtpETD.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(301, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "Voyage :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label6.Location = New System.Drawing.Point(5, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 239
        Me.Label6.Text = "Vessel :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(301, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 237
        Me.Label5.Text = "BL_Type :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(301, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 235
        Me.Label4.Text = "TERMS :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(5, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 233
        Me.Label3.Text = "REF :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtNgayNhanlenh)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.chkNhanlenh)
        Me.GroupBox2.Controls.Add(Me.txtNguoinhanlenh)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(435, 54)
        Me.GroupBox2.TabIndex = 229
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nhận lệnh"
        '
        'txtNgayNhanlenh
        '
        Me.txtNgayNhanlenh.Location = New System.Drawing.Point(122, 18)
        Me.txtNgayNhanlenh.Name = "txtNgayNhanlenh"
        Me.txtNgayNhanlenh.Size = New System.Drawing.Size(87, 20)
        Me.txtNgayNhanlenh.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label18.Location = New System.Drawing.Point(221, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 228
        Me.Label18.Text = "Người :"
        '
        'chkNhanlenh
        '
        Me.chkNhanlenh.AutoSize = True
        Me.chkNhanlenh.Location = New System.Drawing.Point(7, 19)
        Me.chkNhanlenh.Name = "chkNhanlenh"
        Me.chkNhanlenh.Size = New System.Drawing.Size(78, 17)
        Me.chkNhanlenh.TabIndex = 0
        Me.chkNhanlenh.Text = "Nhận lệnh "
        Me.chkNhanlenh.UseVisualStyleBackColor = True
        '
        'txtNguoinhanlenh
        '
        Me.txtNguoinhanlenh.Location = New System.Drawing.Point(268, 18)
        Me.txtNguoinhanlenh.Name = "txtNguoinhanlenh"
        Me.txtNguoinhanlenh.Size = New System.Drawing.Size(153, 20)
        Me.txtNguoinhanlenh.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label17.Location = New System.Drawing.Point(82, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Ngày :"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.Containers)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(12, 208)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(996, 405)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.cboemail)
        Me.TabPage3.Controls.Add(Me.cboSCN)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.cboCustomerShipper)
        Me.TabPage3.Controls.Add(Me.cmdchonShipper)
        Me.TabPage3.Controls.Add(Me.cmdcode)
        Me.TabPage3.Controls.Add(Me.txtcode)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.txtAgencyName)
        Me.TabPage3.Controls.Add(Me.txtNotify)
        Me.TabPage3.Controls.Add(Me.txtConsignee)
        Me.TabPage3.Controls.Add(Me.txtShipper)
        Me.TabPage3.Controls.Add(Me.cboShipper)
        Me.TabPage3.Controls.Add(Me.cboNotify)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.lblConsignee)
        Me.TabPage3.Controls.Add(Me.cboConsignee)
        Me.TabPage3.Controls.Add(Me.lblNotify)
        Me.TabPage3.Controls.Add(Me.lblShipper)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(988, 379)
        Me.TabPage3.TabIndex = 15
        Me.TabPage3.Text = "Customer"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Maroon
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(647, 141)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(43, 13)
        Me.Label37.TabIndex = 342
        Me.Label37.Text = "Emails :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboemail
        '
        Me.cboemail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboemail.FormattingEnabled = True
        Me.cboemail.Location = New System.Drawing.Point(693, 133)
        Me.cboemail.Name = "cboemail"
        Me.cboemail.Size = New System.Drawing.Size(274, 24)
        Me.cboemail.TabIndex = 341
        '
        'cboSCN
        '
        Me.cboSCN.BackColor = System.Drawing.Color.SeaShell
        Me.cboSCN.FormattingEnabled = True
        Me.cboSCN.Items.AddRange(New Object() {"Shipper", "Consignee", "Notify", "Agent-Network", "Agent-Non"})
        Me.cboSCN.Location = New System.Drawing.Point(109, 17)
        Me.cboSCN.Name = "cboSCN"
        Me.cboSCN.Size = New System.Drawing.Size(81, 21)
        Me.cboSCN.TabIndex = 340
        Me.cboSCN.Text = "Shipper"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Maroon
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(193, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 13)
        Me.Label33.TabIndex = 339
        Me.Label33.Text = "string ..."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCustomerShipper
        '
        Me.cboCustomerShipper.BackColor = System.Drawing.Color.SeaShell
        Me.cboCustomerShipper.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCustomerShipper.FormattingEnabled = True
        Me.cboCustomerShipper.Location = New System.Drawing.Point(380, 14)
        Me.cboCustomerShipper.Name = "cboCustomerShipper"
        Me.cboCustomerShipper.Size = New System.Drawing.Size(225, 26)
        Me.cboCustomerShipper.TabIndex = 338
        '
        'cmdchonShipper
        '
        Me.cmdchonShipper.Location = New System.Drawing.Point(614, 15)
        Me.cmdchonShipper.Name = "cmdchonShipper"
        Me.cmdchonShipper.Size = New System.Drawing.Size(66, 23)
        Me.cmdchonShipper.TabIndex = 337
        Me.cmdchonShipper.Text = "Select..."
        Me.cmdchonShipper.UseVisualStyleBackColor = True
        '
        'cmdcode
        '
        Me.cmdcode.Location = New System.Drawing.Point(337, 17)
        Me.cmdcode.Name = "cmdcode"
        Me.cmdcode.Size = New System.Drawing.Size(37, 23)
        Me.cmdcode.TabIndex = 336
        Me.cmdcode.Text = ">"
        Me.cmdcode.UseVisualStyleBackColor = True
        '
        'txtcode
        '
        Me.txtcode.BackColor = System.Drawing.Color.SeaShell
        Me.txtcode.Location = New System.Drawing.Point(196, 19)
        Me.txtcode.Name = "txtcode"
        Me.txtcode.Size = New System.Drawing.Size(135, 20)
        Me.txtcode.TabIndex = 335
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Maroon
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(467, 288)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(49, 13)
        Me.Label58.TabIndex = 262
        Me.Label58.Text = "Agency :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAgencyName
        '
        Me.txtAgencyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAgencyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgencyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencyName.ForeColor = System.Drawing.Color.Maroon
        Me.txtAgencyName.Location = New System.Drawing.Point(520, 285)
        Me.txtAgencyName.Multiline = True
        Me.txtAgencyName.Name = "txtAgencyName"
        Me.txtAgencyName.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgencyName.Size = New System.Drawing.Size(455, 77)
        Me.txtAgencyName.TabIndex = 119
        '
        'txtNotify
        '
        Me.txtNotify.BackColor = System.Drawing.Color.White
        Me.txtNotify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotify.ForeColor = System.Drawing.Color.Blue
        Me.txtNotify.Location = New System.Drawing.Point(83, 285)
        Me.txtNotify.Multiline = True
        Me.txtNotify.Name = "txtNotify"
        Me.txtNotify.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotify.Size = New System.Drawing.Size(355, 77)
        Me.txtNotify.TabIndex = 115
        '
        'txtConsignee
        '
        Me.txtConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConsignee.BackColor = System.Drawing.Color.White
        Me.txtConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsignee.ForeColor = System.Drawing.Color.Blue
        Me.txtConsignee.Location = New System.Drawing.Point(83, 161)
        Me.txtConsignee.Multiline = True
        Me.txtConsignee.Name = "txtConsignee"
        Me.txtConsignee.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConsignee.Size = New System.Drawing.Size(892, 77)
        Me.txtConsignee.TabIndex = 112
        '
        'txtShipper
        '
        Me.txtShipper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShipper.BackColor = System.Drawing.Color.White
        Me.txtShipper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipper.ForeColor = System.Drawing.Color.Blue
        Me.txtShipper.Location = New System.Drawing.Point(83, 47)
        Me.txtShipper.Multiline = True
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtShipper.Size = New System.Drawing.Size(892, 77)
        Me.txtShipper.TabIndex = 109
        '
        'cboShipper
        '
        Me.cboShipper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboShipper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShipper.FormattingEnabled = True
        Me.cboShipper.Location = New System.Drawing.Point(701, 17)
        Me.cboShipper.Name = "cboShipper"
        Me.cboShipper.Size = New System.Drawing.Size(274, 24)
        Me.cboShipper.TabIndex = 107
        '
        'cboNotify
        '
        Me.cboNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNotify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNotify.FormattingEnabled = True
        Me.cboNotify.Location = New System.Drawing.Point(83, 256)
        Me.cboNotify.Name = "cboNotify"
        Me.cboNotify.Size = New System.Drawing.Size(892, 24)
        Me.cboNotify.TabIndex = 113
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(61, 285)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(16, 23)
        Me.Button3.TabIndex = 114
        Me.Button3.Text = ">"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(61, 47)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(16, 23)
        Me.Button4.TabIndex = 108
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(61, 166)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(16, 23)
        Me.Button2.TabIndex = 111
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblConsignee
        '
        Me.lblConsignee.AutoSize = True
        Me.lblConsignee.ForeColor = System.Drawing.Color.Maroon
        Me.lblConsignee.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblConsignee.Location = New System.Drawing.Point(-1, 142)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(75, 13)
        Me.lblConsignee.TabIndex = 117
        Me.lblConsignee.Text = "Consignee(2) :"
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboConsignee
        '
        Me.cboConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboConsignee.FormattingEnabled = True
        Me.cboConsignee.Location = New System.Drawing.Point(83, 133)
        Me.cboConsignee.Name = "cboConsignee"
        Me.cboConsignee.Size = New System.Drawing.Size(522, 24)
        Me.cboConsignee.TabIndex = 110
        '
        'lblNotify
        '
        Me.lblNotify.AutoSize = True
        Me.lblNotify.ForeColor = System.Drawing.Color.Maroon
        Me.lblNotify.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNotify.Location = New System.Drawing.Point(22, 267)
        Me.lblNotify.Name = "lblNotify"
        Me.lblNotify.Size = New System.Drawing.Size(55, 13)
        Me.lblNotify.TabIndex = 118
        Me.lblNotify.Text = "Notify(1)  :"
        Me.lblNotify.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShipper
        '
        Me.lblShipper.AutoSize = True
        Me.lblShipper.ForeColor = System.Drawing.Color.Maroon
        Me.lblShipper.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblShipper.Location = New System.Drawing.Point(16, 22)
        Me.lblShipper.Name = "lblShipper"
        Me.lblShipper.Size = New System.Drawing.Size(61, 13)
        Me.lblShipper.TabIndex = 116
        Me.lblShipper.Text = "Shipper(1) :"
        Me.lblShipper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.chkinTheodoi)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.txtbangoc)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.txtngaychungtu)
        Me.TabPage2.Controls.Add(Me.dgdtheodoi)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.txtValidUser)
        Me.TabPage2.Controls.Add(Me.cmdselect)
        Me.TabPage2.Controls.Add(Me.cboUser)
        Me.TabPage2.Controls.Add(Me.cmdcanceltheodoi)
        Me.TabPage2.Controls.Add(Me.cmdoktheodoi)
        Me.TabPage2.Controls.Add(Me.txtTimer)
        Me.TabPage2.Controls.Add(Me.cboitems)
        Me.TabPage2.Controls.Add(Me.txtRemarks_theodoi)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(988, 379)
        Me.TabPage2.TabIndex = 14
        Me.TabPage2.Text = "Theo dõi lô hàng"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(5, 338)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 26)
        Me.Label30.TabIndex = 547
        Me.Label30.Text = "Timer :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Thông báo)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 270)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 26)
        Me.Label28.TabIndex = 546
        Me.Label28.Text = "Remarks :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Loại chứng từ)"
        '
        'chkinTheodoi
        '
        Me.chkinTheodoi.AutoSize = True
        Me.chkinTheodoi.Location = New System.Drawing.Point(701, 245)
        Me.chkinTheodoi.Name = "chkinTheodoi"
        Me.chkinTheodoi.Size = New System.Drawing.Size(47, 17)
        Me.chkinTheodoi.TabIndex = 545
        Me.chkinTheodoi.Text = "Print"
        Me.chkinTheodoi.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(641, 224)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 544
        Me.Label38.Text = "(Bản gốc)"
        '
        'txtbangoc
        '
        Me.txtbangoc.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtbangoc.Location = New System.Drawing.Point(646, 243)
        Me.txtbangoc.MaxLength = 11
        Me.txtbangoc.Name = "txtbangoc"
        Me.txtbangoc.Size = New System.Drawing.Size(46, 20)
        Me.txtbangoc.TabIndex = 543
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(510, 225)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 542
        Me.Label39.Text = "(Ngày chứng từ)"
        '
        'txtngaychungtu
        '
        Me.txtngaychungtu.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtngaychungtu.Location = New System.Drawing.Point(510, 244)
        Me.txtngaychungtu.MaxLength = 11
        Me.txtngaychungtu.Name = "txtngaychungtu"
        Me.txtngaychungtu.Size = New System.Drawing.Size(130, 20)
        Me.txtngaychungtu.TabIndex = 541
        '
        'dgdtheodoi
        '
        Me.dgdtheodoi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdtheodoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdtheodoi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.outboundid_Theodoi, Me.theodoilohangID, Me.items, Me.remarks, Me.Timer, Me.ngaychungtu, Me.bangoc, Me.intheodoi, Me.validUser, Me.userupdate_theodoi, Me.dateupdate_theodoi})
        Me.dgdtheodoi.ContextMenuStrip = Me.ContextMenuStrip6
        Me.dgdtheodoi.Location = New System.Drawing.Point(5, 6)
        Me.dgdtheodoi.Name = "dgdtheodoi"
        Me.dgdtheodoi.Size = New System.Drawing.Size(975, 189)
        Me.dgdtheodoi.TabIndex = 535
        '
        'outboundid_Theodoi
        '
        Me.outboundid_Theodoi.DataPropertyName = "outboundid"
        Me.outboundid_Theodoi.HeaderText = "outboundid"
        Me.outboundid_Theodoi.Name = "outboundid_Theodoi"
        Me.outboundid_Theodoi.Visible = False
        '
        'theodoilohangID
        '
        Me.theodoilohangID.DataPropertyName = "theodoilohangID"
        Me.theodoilohangID.HeaderText = "theodoilohangoid"
        Me.theodoilohangID.Name = "theodoilohangID"
        Me.theodoilohangID.Visible = False
        '
        'items
        '
        Me.items.DataPropertyName = "items"
        Me.items.HeaderText = "Items"
        Me.items.Name = "items"
        '
        'remarks
        '
        Me.remarks.DataPropertyName = "remarks"
        Me.remarks.HeaderText = "Remarks (loại chứng từ)"
        Me.remarks.Name = "remarks"
        '
        'Timer
        '
        Me.Timer.DataPropertyName = "Timer"
        Me.Timer.HeaderText = "Timer (ngày thông báo)"
        Me.Timer.Name = "Timer"
        '
        'ngaychungtu
        '
        Me.ngaychungtu.DataPropertyName = "ngaychungtu"
        Me.ngaychungtu.HeaderText = "(Ngày chứng từ)"
        Me.ngaychungtu.Name = "ngaychungtu"
        '
        'bangoc
        '
        Me.bangoc.DataPropertyName = "bangoc"
        Me.bangoc.HeaderText = "(Bản gốc)"
        Me.bangoc.Name = "bangoc"
        '
        'intheodoi
        '
        Me.intheodoi.DataPropertyName = "intheodoi"
        Me.intheodoi.HeaderText = "(in theo dõi)"
        Me.intheodoi.Name = "intheodoi"
        '
        'validUser
        '
        Me.validUser.DataPropertyName = "validUser"
        Me.validUser.HeaderText = "User (View)"
        Me.validUser.Name = "validUser"
        '
        'userupdate_theodoi
        '
        Me.userupdate_theodoi.DataPropertyName = "userupdate"
        Me.userupdate_theodoi.HeaderText = "User Update"
        Me.userupdate_theodoi.Name = "userupdate_theodoi"
        '
        'dateupdate_theodoi
        '
        Me.dateupdate_theodoi.DataPropertyName = "dateupdate"
        Me.dateupdate_theodoi.HeaderText = "Date update"
        Me.dateupdate_theodoi.Name = "dateupdate_theodoi"
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem3, Me.EditToolStripMenuItem4, Me.DeleteToolStripMenuItem4})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip6"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem3
        '
        Me.AddToolStripMenuItem3.Name = "AddToolStripMenuItem3"
        Me.AddToolStripMenuItem3.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem3.Text = "Add"
        '
        'EditToolStripMenuItem4
        '
        Me.EditToolStripMenuItem4.Name = "EditToolStripMenuItem4"
        Me.EditToolStripMenuItem4.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem4.Text = "Edit"
        '
        'DeleteToolStripMenuItem4
        '
        Me.DeleteToolStripMenuItem4.Name = "DeleteToolStripMenuItem4"
        Me.DeleteToolStripMenuItem4.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem4.Text = "Delete"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(219, 347)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(99, 13)
        Me.Label36.TabIndex = 534
        Me.Label36.Text = "(ddmmyy ->081113)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(25, 223)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 533
        Me.Label32.Text = "User :"
        '
        'txtValidUser
        '
        Me.txtValidUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidUser.Location = New System.Drawing.Point(262, 218)
        Me.txtValidUser.Name = "txtValidUser"
        Me.txtValidUser.Size = New System.Drawing.Size(243, 22)
        Me.txtValidUser.TabIndex = 532
        '
        'cmdselect
        '
        Me.cmdselect.ForeColor = System.Drawing.Color.Navy
        Me.cmdselect.Location = New System.Drawing.Point(219, 215)
        Me.cmdselect.Name = "cmdselect"
        Me.cmdselect.Size = New System.Drawing.Size(27, 23)
        Me.cmdselect.TabIndex = 531
        Me.cmdselect.Text = ">"
        Me.cmdselect.UseVisualStyleBackColor = True
        '
        'cboUser
        '
        Me.cboUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUser.DropDownWidth = 300
        Me.cboUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUser.FormattingEnabled = True
        Me.cboUser.IntegralHeight = False
        Me.cboUser.Location = New System.Drawing.Point(87, 216)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(126, 24)
        Me.cboUser.TabIndex = 530
        '
        'cmdcanceltheodoi
        '
        Me.cmdcanceltheodoi.Location = New System.Drawing.Point(427, 341)
        Me.cmdcanceltheodoi.Name = "cmdcanceltheodoi"
        Me.cmdcanceltheodoi.Size = New System.Drawing.Size(75, 23)
        Me.cmdcanceltheodoi.TabIndex = 529
        Me.cmdcanceltheodoi.Text = "Cancel"
        Me.cmdcanceltheodoi.UseVisualStyleBackColor = True
        '
        'cmdoktheodoi
        '
        Me.cmdoktheodoi.Location = New System.Drawing.Point(346, 341)
        Me.cmdoktheodoi.Name = "cmdoktheodoi"
        Me.cmdoktheodoi.Size = New System.Drawing.Size(75, 23)
        Me.cmdoktheodoi.TabIndex = 528
        Me.cmdoktheodoi.Text = "Ok"
        Me.cmdoktheodoi.UseVisualStyleBackColor = True
        '
        'txtTimer
        '
        Me.txtTimer.Location = New System.Drawing.Point(86, 343)
        Me.txtTimer.MaxLength = 11
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(130, 20)
        Me.txtTimer.TabIndex = 526
        '
        'cboitems
        '
        Me.cboitems.DropDownWidth = 400
        Me.cboitems.FormattingEnabled = True
        Me.cboitems.Items.AddRange(New Object() {"NGAY KH NHAN HOA DON", "NGAY PHAT LENH", "NGUOI LIEN LAC", "EMAIL LIEN LAC", "NGAY MO FILE", "NGAY DONG FILE", "NGAY GUI THONG BAO", "NHAP KHO", "XUAT KHO"})
        Me.cboitems.Location = New System.Drawing.Point(86, 246)
        Me.cboitems.Name = "cboitems"
        Me.cboitems.Size = New System.Drawing.Size(419, 21)
        Me.cboitems.TabIndex = 522
        '
        'txtRemarks_theodoi
        '
        Me.txtRemarks_theodoi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks_theodoi.Location = New System.Drawing.Point(86, 273)
        Me.txtRemarks_theodoi.Multiline = True
        Me.txtRemarks_theodoi.Name = "txtRemarks_theodoi"
        Me.txtRemarks_theodoi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarks_theodoi.Size = New System.Drawing.Size(900, 65)
        Me.txtRemarks_theodoi.TabIndex = 523
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(25, 249)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 524
        Me.Label29.Text = "Items :"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txtprofit)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.txttongchi)
        Me.TabPage6.Controls.Add(Me.Label31)
        Me.TabPage6.Controls.Add(Me.txttongthu)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(988, 379)
        Me.TabPage6.TabIndex = 16
        Me.TabPage6.Text = "Profit"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'txtprofit
        '
        Me.txtprofit.Location = New System.Drawing.Point(102, 101)
        Me.txtprofit.Name = "txtprofit"
        Me.txtprofit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtprofit.Size = New System.Drawing.Size(176, 20)
        Me.txtprofit.TabIndex = 241
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label35.Location = New System.Drawing.Point(22, 104)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 13)
        Me.Label35.TabIndex = 242
        Me.Label35.Text = "Profit :"
        '
        'txttongchi
        '
        Me.txttongchi.Location = New System.Drawing.Point(102, 62)
        Me.txttongchi.Name = "txttongchi"
        Me.txttongchi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongchi.Size = New System.Drawing.Size(176, 20)
        Me.txttongchi.TabIndex = 239
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label31.Location = New System.Drawing.Point(22, 65)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 13)
        Me.Label31.TabIndex = 240
        Me.Label31.Text = "Total Credit :"
        '
        'txttongthu
        '
        Me.txttongthu.Location = New System.Drawing.Point(103, 24)
        Me.txttongthu.Name = "txttongthu"
        Me.txttongthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongthu.Size = New System.Drawing.Size(176, 20)
        Me.txttongthu.TabIndex = 237
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label34.Location = New System.Drawing.Point(23, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 13)
        Me.Label34.TabIndex = 238
        Me.Label34.Text = "Total Debit :"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.cmdcancelCashloan)
        Me.TabPage7.Controls.Add(Me.cmdOKcashLoan)
        Me.TabPage7.Controls.Add(Me.txtCashLoanDetails)
        Me.TabPage7.Controls.Add(Me.Label56)
        Me.TabPage7.Controls.Add(Me.txtlower)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.txtCapital)
        Me.TabPage7.Controls.Add(Me.Label52)
        Me.TabPage7.Controls.Add(Me.txtdateOfRepayment)
        Me.TabPage7.Controls.Add(Me.Label46)
        Me.TabPage7.Controls.Add(Me.cbocurrency)
        Me.TabPage7.Controls.Add(Me.Label45)
        Me.TabPage7.Controls.Add(Me.txtDateOfLoan)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.txtPurposes)
        Me.TabPage7.Controls.Add(Me.Label43)
        Me.TabPage7.Controls.Add(Me.dgdcashloan)
    End Sub

#End Region

End Class

Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'mnuReportbookingUS
        '
        Me.mnuReportbookingUS.Text = "Booking (US)"
        '
        'mnubookingwaiting
        '
        Me.mnubookingwaiting.ForeColor = System.Drawing.Color.Navy
        Me.mnubookingwaiting.Name = "mnubookingwaiting"
        Me.mnubookingwaiting.Size = New System.Drawing.Size(232, 22)
        Me.mnubookingwaiting.Text = "Booking Waiting"
        Me.mnubookingwaiting.Visible = True
        '
        'smnuBookingEDIFormat
        '
        Me.smnuBookingEDIFormat.ForeColor = System.Drawing.Color.Navy
        Me.smnuBookingEDIFormat.Name = "smnuBookingEDIFormat"
        Me.smnuBookingEDIFormat.Size = New System.Drawing.Size(232, 22)
        Me.smnuBookingEDIFormat.Text = "Booking EDI Format"
        Me.smnuBookingEDIFormat.Visible = True
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'mnuRestore
        '
        Me.mnuRestore.ForeColor = System.Drawing.Color.Maroon
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Size = New System.Drawing.Size(58, 20)
        Me.mnuRestore.Text = "Restore"
        '
        'mnuViewBookingOnline
        '
        Me.mnuViewBookingOnline.ForeColor = System.Drawing.Color.Maroon
        Me.mnuViewBookingOnline.Name = "mnuViewBookingOnline"
        Me.mnuViewBookingOnline.Size = New System.Drawing.Size(126, 20)
        Me.mnuViewBookingOnline.Text = "View BookingOnline"
        '
        'mnuBooKingSupplyOrder
        '
        Me.mnuBooKingSupplyOrder.ForeColor = System.Drawing.Color.Maroon
        Me.mnuBooKingSupplyOrder.Name = "mnuBooKingSupplyOrder"
        Me.mnuBooKingSupplyOrder.Size = New System.Drawing.Size(135, 20)
        Me.mnuBooKingSupplyOrder.Text = "Booking Supply Order"
        Me.mnuBooKingSupplyOrder.Visible = False
        '
        'DelayToolStripMenuItem
        '
        Me.DelayToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.DelayToolStripMenuItem.Name = "DelayToolStripMenuItem"
        Me.DelayToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.DelayToolStripMenuItem.Text = "Delay (Container)"
        Me.DelayToolStripMenuItem.Visible = False
        '
        'RealMTContToolStripMenuItem
        '
        Me.RealMTContToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.RealMTContToolStripMenuItem.Name = "RealMTContToolStripMenuItem"
        Me.RealMTContToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.RealMTContToolStripMenuItem.Text = "Real MT Cont."
        Me.RealMTContToolStripMenuItem.Visible = True
        '
        'smnuRefesh
        '
        Me.smnuRefesh.ForeColor = System.Drawing.Color.Maroon
        Me.smnuRefesh.Name = "smnuRefesh"
        Me.smnuRefesh.Size = New System.Drawing.Size(54, 20)
        Me.smnuRefesh.Text = "Refesh"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'mnuRealContainerVessel
        '
        Me.mnuRealContainerVessel.ForeColor = System.Drawing.Color.Maroon
        Me.mnuRealContainerVessel.Name = "mnuRealContainerVessel"
        Me.mnuRealContainerVessel.Size = New System.Drawing.Size(136, 20)
        Me.mnuRealContainerVessel.Text = "Real Container(Vessel)"
        Me.mnuRealContainerVessel.Visible = True
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(610, 30)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 3
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtContainerOutboundNotify
        '
        Me.txtContainerOutboundNotify.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContainerOutboundNotify.Location = New System.Drawing.Point(213, 26)
        Me.txtContainerOutboundNotify.Name = "txtContainerOutboundNotify"
        Me.txtContainerOutboundNotify.Size = New System.Drawing.Size(379, 25)
        Me.txtContainerOutboundNotify.TabIndex = 2
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(12, 27)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(194, 25)
        Me.cboFind.TabIndex = 1
        '
        'tbcGhiChu
        '
        Me.tbcGhiChu.BackColor = System.Drawing.Color.PaleGreen
        Me.tbcGhiChu.Controls.Add(Me.Label1)
        Me.tbcGhiChu.Controls.Add(Me.txtDateRevised)
        Me.tbcGhiChu.Controls.Add(Me.Label170)
        Me.tbcGhiChu.Controls.Add(Me.txtgio2)
        Me.tbcGhiChu.Controls.Add(Me.txtgio1)
        Me.tbcGhiChu.Controls.Add(Me.DateTimePicker8)
        Me.tbcGhiChu.Controls.Add(Me.GroupBox2)
        Me.tbcGhiChu.Controls.Add(Me.txtSpecialRemarks)
        Me.tbcGhiChu.Controls.Add(Me.txtAMPM2)
        Me.tbcGhiChu.Controls.Add(Me.txtAMPM1)
        Me.tbcGhiChu.Controls.Add(Me.txtAMPMBD)
        Me.tbcGhiChu.Controls.Add(Me.DTPClosing2)
        Me.tbcGhiChu.Controls.Add(Me.txtgioBD)
        Me.tbcGhiChu.Controls.Add(Me.DTPClosing1)
        Me.tbcGhiChu.Controls.Add(Me.dtplimitedbooking)
        Me.tbcGhiChu.Controls.Add(Me.Label109)
        Me.tbcGhiChu.Controls.Add(Me.Label14)
        Me.tbcGhiChu.Controls.Add(Me.Label15)
        Me.tbcGhiChu.Controls.Add(Me.Label12)
        Me.tbcGhiChu.Controls.Add(Me.cboBookingPerson)
        Me.tbcGhiChu.Controls.Add(Me.chkSecond)
        Me.tbcGhiChu.Controls.Add(Me.DTPThirdSend)
        Me.tbcGhiChu.Controls.Add(Me.DTPSecondSend)
        Me.tbcGhiChu.Controls.Add(Me.DTPFirstSend)
        Me.tbcGhiChu.Controls.Add(Me.Label32)
        Me.tbcGhiChu.Controls.Add(Me.Label33)
        Me.tbcGhiChu.Controls.Add(Me.Label31)
        Me.tbcGhiChu.Controls.Add(Me.cboSupplyOrderPlace)
        Me.tbcGhiChu.Controls.Add(Me.Label121)
        Me.tbcGhiChu.Controls.Add(Me.Label99)
        Me.tbcGhiChu.Controls.Add(Me.Label13)
        Me.tbcGhiChu.Controls.Add(Me.txtContactUs)
        Me.tbcGhiChu.Controls.Add(Me.cbosale)
        Me.tbcGhiChu.Controls.Add(Me.txtSaleName)
        Me.tbcGhiChu.Controls.Add(Me.Label9)
        Me.tbcGhiChu.Controls.Add(Me.txtPaymentTerm)
        Me.tbcGhiChu.Controls.Add(Me.Label28)
        Me.tbcGhiChu.Controls.Add(Me.chkThird)
        Me.tbcGhiChu.Controls.Add(Me.chkFirst)
        Me.tbcGhiChu.Controls.Add(Me.lblRemarks)
        Me.tbcGhiChu.Controls.Add(Me.txtRemarks)
        Me.tbcGhiChu.Controls.Add(Me.dtpBookingDate)
        Me.tbcGhiChu.Controls.Add(Me.lblBookingDate)
        Me.tbcGhiChu.Controls.Add(Me.lblBookingPerson)
        Me.tbcGhiChu.ForeColor = System.Drawing.Color.Maroon
        Me.tbcGhiChu.Location = New System.Drawing.Point(4, 22)
        Me.tbcGhiChu.Name = "tbcGhiChu"
        Me.tbcGhiChu.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcGhiChu.Size = New System.Drawing.Size(997, 312)
        Me.tbcGhiChu.TabIndex = 2
        Me.tbcGhiChu.Text = "Special Information"
        Me.tbcGhiChu.ToolTipText = "Ghi Chú Về Container"
        Me.tbcGhiChu.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(17, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 301
        Me.Label1.Text = "Clo T. LCL :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label1, "Closing time of FCL")
        '
        'txtDateRevised
        '
        Me.txtDateRevised.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDateRevised.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateRevised.ForeColor = System.Drawing.Color.Blue
        Me.txtDateRevised.Location = New System.Drawing.Point(783, 240)
        Me.txtDateRevised.MaxLength = 50
        Me.txtDateRevised.Name = "txtDateRevised"
        Me.txtDateRevised.Size = New System.Drawing.Size(208, 25)
        Me.txtDateRevised.TabIndex = 300
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.ForeColor = System.Drawing.Color.Maroon
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(687, 245)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(90, 13)
        Me.Label170.TabIndex = 299
        Me.Label170.Text = "Date of Revised :"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label170, "Ngày Gửi Booking")
        '
        'txtgio2
        '
        Me.txtgio2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgio2.FormattingEnabled = True
        Me.txtgio2.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.txtgio2.Location = New System.Drawing.Point(83, 57)
        Me.txtgio2.Name = "txtgio2"
        Me.txtgio2.Size = New System.Drawing.Size(78, 25)
        Me.txtgio2.TabIndex = 3
        '
        'txtgio1
        '
        Me.txtgio1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgio1.FormattingEnabled = True
        Me.txtgio1.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.txtgio1.Location = New System.Drawing.Point(83, 29)
        Me.txtgio1.Name = "txtgio1"
        Me.txtgio1.Size = New System.Drawing.Size(78, 25)
        Me.txtgio1.TabIndex = 0
        '
        'DateTimePicker8
        '
        Me.DateTimePicker8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker8.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker8.Location = New System.Drawing.Point(86, 96)
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.Size = New System.Drawing.Size(219, 25)
        Me.DateTimePicker8.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtTruckCompany)
        Me.GroupBox2.Controls.Add(Me.Label100)
        Me.GroupBox2.Controls.Add(Me.txtReceiptContainer)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 204)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(353, 61)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trucking"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(24, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 2691
        Me.Label5.Text = "Truck Company :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label5, "Đại diện nhận khi đổi lệnh")
        '
        'txtTruckCompany
        '
        Me.txtTruckCompany.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTruckCompany.ForeColor = System.Drawing.Color.Blue
        Me.txtTruckCompany.Location = New System.Drawing.Point(114, 9)
        Me.txtTruckCompany.MaxLength = 50
        Me.txtTruckCompany.Name = "txtTruckCompany"
        Me.txtTruckCompany.Size = New System.Drawing.Size(226, 25)
        Me.txtTruckCompany.TabIndex = 16
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Blue
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(52, 40)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(60, 13)
        Me.Label100.TabIndex = 911
        Me.Label100.Text = "Full Name :"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label100, "Đại diện nhận khi đổi lệnh")
        '
        'txtReceiptContainer
        '
        Me.txtReceiptContainer.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceiptContainer.ForeColor = System.Drawing.Color.Blue
        Me.txtReceiptContainer.Location = New System.Drawing.Point(114, 33)
        Me.txtReceiptContainer.MaxLength = 50
        Me.txtReceiptContainer.Name = "txtReceiptContainer"
        Me.txtReceiptContainer.Size = New System.Drawing.Size(226, 25)
        Me.txtReceiptContainer.TabIndex = 17
        '
        'txtSpecialRemarks
        '
        Me.txtSpecialRemarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecialRemarks.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecialRemarks.Location = New System.Drawing.Point(487, 141)
        Me.txtSpecialRemarks.Name = "txtSpecialRemarks"
        Me.txtSpecialRemarks.Size = New System.Drawing.Size(504, 25)
        Me.txtSpecialRemarks.TabIndex = 21
        '
        'txtAMPM2
        '
        Me.txtAMPM2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAMPM2.FormattingEnabled = True
        Me.txtAMPM2.Items.AddRange(New Object() {"", "AM", "PM"})
        Me.txtAMPM2.Location = New System.Drawing.Point(167, 55)
        Me.txtAMPM2.Name = "txtAMPM2"
        Me.txtAMPM2.Size = New System.Drawing.Size(58, 25)
        Me.txtAMPM2.TabIndex = 4
        Me.txtAMPM2.Text = "AM"
        '
        'txtAMPM1
        '
        Me.txtAMPM1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAMPM1.FormattingEnabled = True
        Me.txtAMPM1.Items.AddRange(New Object() {"", "AM", "PM"})
        Me.txtAMPM1.Location = New System.Drawing.Point(167, 28)
        Me.txtAMPM1.Name = "txtAMPM1"
        Me.txtAMPM1.Size = New System.Drawing.Size(58, 25)
        Me.txtAMPM1.TabIndex = 1
        Me.txtAMPM1.Text = "AM"
        '
        'txtAMPMBD
        '
        Me.txtAMPMBD.AcceptsReturn = True
        Me.txtAMPMBD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAMPMBD.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAMPMBD.ForeColor = System.Drawing.Color.Blue
        Me.txtAMPMBD.Location = New System.Drawing.Point(343, 97)
        Me.txtAMPMBD.MaxLength = 2
        Me.txtAMPMBD.Name = "txtAMPMBD"
        Me.txtAMPMBD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAMPMBD.Size = New System.Drawing.Size(26, 25)
        Me.txtAMPMBD.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtAMPMBD, "AM or PM")
        '
        'DTPClosing2
        '
        Me.DTPClosing2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPClosing2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPClosing2.Location = New System.Drawing.Point(231, 54)
        Me.DTPClosing2.Name = "DTPClosing2"
        Me.DTPClosing2.Size = New System.Drawing.Size(122, 25)
        Me.DTPClosing2.TabIndex = 5
        '
        'txtgioBD
        '
        Me.txtgioBD.AcceptsReturn = True
        Me.txtgioBD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgioBD.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgioBD.ForeColor = System.Drawing.Color.Blue
        Me.txtgioBD.Location = New System.Drawing.Point(311, 97)
        Me.txtgioBD.Name = "txtgioBD"
        Me.txtgioBD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtgioBD.Size = New System.Drawing.Size(30, 25)
        Me.txtgioBD.TabIndex = 7
        '
        'DTPClosing1
        '
        Me.DTPClosing1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPClosing1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPClosing1.Location = New System.Drawing.Point(232, 27)
        Me.DTPClosing1.Name = "DTPClosing1"
        Me.DTPClosing1.Size = New System.Drawing.Size(122, 25)
        Me.DTPClosing1.TabIndex = 2
        '
        'dtplimitedbooking
        '
        Me.dtplimitedbooking.CalendarForeColor = System.Drawing.Color.Red
        Me.dtplimitedbooking.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtplimitedbooking.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtplimitedbooking.Location = New System.Drawing.Point(111, 268)
        Me.dtplimitedbooking.Name = "dtplimitedbooking"
        Me.dtplimitedbooking.Size = New System.Drawing.Size(117, 25)
        Me.dtplimitedbooking.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.dtplimitedbooking, "=ETD-3")
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.ForeColor = System.Drawing.Color.Blue
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(26, 103)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(58, 13)
        Me.Label109.TabIndex = 298
        Me.Label109.Text = "Submit SI :"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label109, "Closing time of Bill detail")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(17, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 295
        Me.Label14.Text = "Clo T. FCL :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label14, "Closing time of FCL")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(9, 275)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 298
        Me.Label15.Text = "Limited of Booking :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label15, "Closign time of Booking")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(14, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 13)
        Me.Label12.TabIndex = 294
        Me.Label12.Text = "Loading/stuffing date  :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label12, "Closing time of LCL")
        '
        'cboBookingPerson
        '
        Me.cboBookingPerson.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBookingPerson.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBookingPerson.FormattingEnabled = True
        Me.cboBookingPerson.Items.AddRange(New Object() {"OFFICE", "TERMINAL"})
        Me.cboBookingPerson.Location = New System.Drawing.Point(487, 268)
        Me.cboBookingPerson.Name = "cboBookingPerson"
        Me.cboBookingPerson.Size = New System.Drawing.Size(504, 25)
        Me.cboBookingPerson.TabIndex = 26
        '
        'chkSecond
        '
        Me.chkSecond.AutoSize = True
        Me.chkSecond.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.chkSecond.Location = New System.Drawing.Point(316, 153)
        Me.chkSecond.Name = "chkSecond"
        Me.chkSecond.Size = New System.Drawing.Size(44, 17)
        Me.chkSecond.TabIndex = 12
        Me.chkSecond.Text = "Null"
        Me.chkSecond.UseVisualStyleBackColor = True
        '
        'DTPThirdSend
        '
        Me.DTPThirdSend.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPThirdSend.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPThirdSend.Location = New System.Drawing.Point(86, 179)
        Me.DTPThirdSend.Name = "DTPThirdSend"
        Me.DTPThirdSend.Size = New System.Drawing.Size(219, 25)
        Me.DTPThirdSend.TabIndex = 13
        '
        'DTPSecondSend
        '
        Me.DTPSecondSend.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPSecondSend.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPSecondSend.Location = New System.Drawing.Point(86, 151)
        Me.DTPSecondSend.Name = "DTPSecondSend"
        Me.DTPSecondSend.Size = New System.Drawing.Size(219, 25)
        Me.DTPSecondSend.TabIndex = 11
        '
        'DTPFirstSend
        '
        Me.DTPFirstSend.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFirstSend.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPFirstSend.Location = New System.Drawing.Point(86, 125)
        Me.DTPFirstSend.Name = "DTPFirstSend"
        Me.DTPFirstSend.Size = New System.Drawing.Size(219, 25)
        Me.DTPFirstSend.TabIndex = 9
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(34, 154)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 287
        Me.Label32.Text = "Second :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(20, 182)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 13)
        Me.Label33.TabIndex = 288
        Me.Label33.Text = "Third Send :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(24, 129)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 13)
        Me.Label31.TabIndex = 289
        Me.Label31.Text = "First Send :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSupplyOrderPlace
        '
        Me.cboSupplyOrderPlace.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSupplyOrderPlace.FormattingEnabled = True
        Me.cboSupplyOrderPlace.Items.AddRange(New Object() {"OFFICE", "TERMINAL"})
        Me.cboSupplyOrderPlace.Location = New System.Drawing.Point(487, 167)
        Me.cboSupplyOrderPlace.Name = "cboSupplyOrderPlace"
        Me.cboSupplyOrderPlace.Size = New System.Drawing.Size(184, 25)
        Me.cboSupplyOrderPlace.TabIndex = 22
        Me.cboSupplyOrderPlace.Text = "OFFICE"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.Color.Blue
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(392, 144)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(93, 13)
        Me.Label121.TabIndex = 286
        Me.Label121.Text = "Special Remarks :"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Blue
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(376, 170)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(109, 13)
        Me.Label99.TabIndex = 286
        Me.Label99.Text = "Order Change Place :"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label99, "Nơi đổi lệnh")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(424, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 13)
        Me.Label13.TabIndex = 284
        Me.Label13.Text = "For stuffing please contact us :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label13, "Để biết thêm thông tin xin liên hệ")
        '
        'txtContactUs
        '
        Me.txtContactUs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContactUs.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactUs.ForeColor = System.Drawing.Color.Blue
        Me.txtContactUs.Location = New System.Drawing.Point(427, 22)
        Me.txtContactUs.MaxLength = 1000
        Me.txtContactUs.Multiline = True
        Me.txtContactUs.Name = "txtContactUs"
        Me.txtContactUs.Size = New System.Drawing.Size(564, 37)
        Me.txtContactUs.TabIndex = 19
        '
        'cbosale
        '
        Me.cbosale.DropDownWidth = 300
        Me.cbosale.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosale.FormattingEnabled = True
        Me.cbosale.Location = New System.Drawing.Point(487, 215)
        Me.cbosale.Name = "cbosale"
        Me.cbosale.Size = New System.Drawing.Size(184, 25)
        Me.cbosale.TabIndex = 24
        '
        'txtSaleName
        '
        Me.txtSaleName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaleName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSaleName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaleName.ForeColor = System.Drawing.Color.Blue
        Me.txtSaleName.Location = New System.Drawing.Point(681, 215)
        Me.txtSaleName.MaxLength = 50
        Me.txtSaleName.Name = "txtSaleName"
        Me.txtSaleName.Size = New System.Drawing.Size(310, 25)
        Me.txtSaleName.TabIndex = 278
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(422, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 282
        Me.Label9.Text = "Sale Code :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label9, "Người bán (saler)")
        '
        'txtPaymentTerm
        '
        Me.txtPaymentTerm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPaymentTerm.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaymentTerm.ForeColor = System.Drawing.Color.Blue
        Me.txtPaymentTerm.Location = New System.Drawing.Point(487, 191)
        Me.txtPaymentTerm.MaxLength = 50
        Me.txtPaymentTerm.Name = "txtPaymentTerm"
        Me.txtPaymentTerm.Size = New System.Drawing.Size(184, 25)
        Me.txtPaymentTerm.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(407, 195)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 13)
        Me.Label28.TabIndex = 280
        Me.Label28.Text = "Payment term :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkThird
        '
        Me.chkThird.AutoSize = True
        Me.chkThird.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.chkThird.Location = New System.Drawing.Point(316, 179)
        Me.chkThird.Name = "chkThird"
        Me.chkThird.Size = New System.Drawing.Size(44, 17)
        Me.chkThird.TabIndex = 14
        Me.chkThird.Text = "Null"
        Me.chkThird.UseVisualStyleBackColor = True
        '
        'chkFirst
        '
        Me.chkFirst.AutoSize = True
        Me.chkFirst.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.chkFirst.Location = New System.Drawing.Point(316, 127)
        Me.chkFirst.Name = "chkFirst"
        Me.chkFirst.Size = New System.Drawing.Size(44, 17)
        Me.chkFirst.TabIndex = 10
        Me.chkFirst.Text = "Null"
        Me.chkFirst.UseVisualStyleBackColor = True
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.ForeColor = System.Drawing.Color.Blue
        Me.lblRemarks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRemarks.Location = New System.Drawing.Point(425, 65)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(55, 13)
        Me.lblRemarks.TabIndex = 121
        Me.lblRemarks.Text = "Remarks :"
        Me.lblRemarks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblRemarks, "Remarks")
        '
        'txtRemarks
        '
        Me.txtRemarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.Blue
        Me.txtRemarks.Location = New System.Drawing.Point(427, 80)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(564, 55)
        Me.txtRemarks.TabIndex = 20
        '
        'dtpBookingDate
        '
        Me.dtpBookingDate.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBookingDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBookingDate.Location = New System.Drawing.Point(487, 242)
        Me.dtpBookingDate.Name = "dtpBookingDate"
        Me.dtpBookingDate.Size = New System.Drawing.Size(184, 25)
        Me.dtpBookingDate.TabIndex = 25
        '
        'lblBookingDate
        '
        Me.lblBookingDate.AutoSize = True
        Me.lblBookingDate.BackColor = System.Drawing.Color.Transparent
        Me.lblBookingDate.ForeColor = System.Drawing.Color.Maroon
        Me.lblBookingDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBookingDate.Location = New System.Drawing.Point(395, 245)
        Me.lblBookingDate.Name = "lblBookingDate"
        Me.lblBookingDate.Size = New System.Drawing.Size(90, 13)
        Me.lblBookingDate.TabIndex = 17
        Me.lblBookingDate.Text = "Date of Booking :"
        Me.lblBookingDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblBookingDate, "Ngày Gửi Booking")
        '
        'lblBookingPerson
        '
        Me.lblBookingPerson.AutoSize = True
        Me.lblBookingPerson.BackColor = System.Drawing.Color.Transparent
        Me.lblBookingPerson.ForeColor = System.Drawing.Color.Maroon
        Me.lblBookingPerson.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBookingPerson.Location = New System.Drawing.Point(397, 271)
        Me.lblBookingPerson.Name = "lblBookingPerson"
        Me.lblBookingPerson.Size = New System.Drawing.Size(88, 13)
        Me.lblBookingPerson.TabIndex = 16
        Me.lblBookingPerson.Text = "Booking Person :"
        Me.lblBookingPerson.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBookingPerson, "Ngừơi Gửi Booking")
        '
        'chkCheckOrder
        '
        Me.chkCheckOrder.Location = New System.Drawing.Point(935, 10)
        Me.chkCheckOrder.Name = "chkCheckOrder"
        Me.chkCheckOrder.Size = New System.Drawing.Size(58, 30)
        Me.chkCheckOrder.TabIndex = 300
        Me.chkCheckOrder.Text = "Lock"
        Me.chkCheckOrder.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.chkCheckOrder, "Lock Order")
        Me.chkCheckOrder.UseVisualStyleBackColor = True
        '
        'cxtTranship
        '
        Me.cxtTranship.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuTranship})
        Me.cxtTranship.Name = "cxtCompany"
        Me.cxtTranship.Size = New System.Drawing.Size(110, 26)
        '
        'smnuTranship
        '
        Me.smnuTranship.Name = "smnuTranship"
        Me.smnuTranship.Size = New System.Drawing.Size(109, 22)
        Me.smnuTranship.Text = "Search"
        '
        'cxtDestination
        '
        Me.cxtDestination.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cxtsmnuDestination})
        Me.cxtDestination.Name = "cxtCompany"
        Me.cxtDestination.Size = New System.Drawing.Size(110, 26)
        '
        'cxtsmnuDestination
        '
        Me.cxtsmnuDestination.Name = "cxtsmnuDestination"
        Me.cxtsmnuDestination.Size = New System.Drawing.Size(109, 22)
        Me.cxtsmnuDestination.Text = "Search"
        '
        'cxtPortUploading
        '
        Me.cxtPortUploading.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cxtsmnuPortUploading})
        Me.cxtPortUploading.Name = "cxtCompany"
        Me.cxtPortUploading.Size = New System.Drawing.Size(110, 26)
        '
        'cxtsmnuPortUploading
        '
        Me.cxtsmnuPortUploading.Name = "cxtsmnuPortUploading"
        Me.cxtsmnuPortUploading.Size = New System.Drawing.Size(109, 22)
        Me.cxtsmnuPortUploading.Text = "Search"
        '
        'lblCumtomsLiquidate
        '
        Me.lblCumtomsLiquidate.AutoSize = True
        Me.lblCumtomsLiquidate.BackColor = System.Drawing.Color.Transparent
        Me.lblCumtomsLiquidate.ForeColor = System.Drawing.Color.Blue
        Me.lblCumtomsLiquidate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCumtomsLiquidate.Location = New System.Drawing.Point(30, 66)
        Me.lblCumtomsLiquidate.Name = "lblCumtomsLiquidate"
        Me.lblCumtomsLiquidate.Size = New System.Drawing.Size(109, 13)
        Me.lblCumtomsLiquidate.TabIndex = 151
        Me.lblCumtomsLiquidate.Text = "Custom's  Clearance :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblCumtomsLiquidate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblCumtomsLiquidate, "Thanh Lý Hải Quan")
        '
        'txtCustomsLiquidate
        '
        Me.txtCustomsLiquidate.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomsLiquidate.ForeColor = System.Drawing.Color.Blue
        Me.txtCustomsLiquidate.Location = New System.Drawing.Point(141, 63)
        Me.txtCustomsLiquidate.Name = "txtCustomsLiquidate"
        Me.txtCustomsLiquidate.Size = New System.Drawing.Size(323, 25)
        Me.txtCustomsLiquidate.TabIndex = 51
        '
        'tbcContainer
        '
        Me.tbcContainer.BackColor = System.Drawing.Color.PaleGreen
        Me.tbcContainer.Controls.Add(Me.Label128)
        Me.tbcContainer.Controls.Add(Me.txtdescriptionofGood)
        Me.tbcContainer.Controls.Add(Me.Label2)
        Me.tbcContainer.Controls.Add(Me.txtshippingmarks)
        Me.tbcContainer.Controls.Add(Me.txtlcl_quantity1)
        Me.tbcContainer.Controls.Add(Me.Label173)
        Me.tbcContainer.Controls.Add(Me.Label159)
        Me.tbcContainer.Controls.Add(Me.cbofcllcl)
        Me.tbcContainer.Controls.Add(Me.Label142)
        Me.tbcContainer.Controls.Add(Me.txttypec)
        Me.tbcContainer.Controls.Add(Me.txttype2)
        Me.tbcContainer.Controls.Add(Me.txtquantity2)
        Me.tbcContainer.Controls.Add(Me.txttype1)
        Me.tbcContainer.Controls.Add(Me.txtquantity1)
        Me.tbcContainer.Controls.Add(Me.txtType)
        Me.tbcContainer.Controls.Add(Me.Label152)
        Me.tbcContainer.Controls.Add(Me.Label151)
        Me.tbcContainer.Controls.Add(Me.Label150)
        Me.tbcContainer.Controls.Add(Me.TXTVOLUMN)
        Me.tbcContainer.Controls.Add(Me.TXTGW)
        Me.tbcContainer.Controls.Add(Me.TXTQUANTITY)
        Me.tbcContainer.Controls.Add(Me.txts4)
        Me.tbcContainer.Controls.Add(Me.txts3)
        Me.tbcContainer.Controls.Add(Me.txts2)
        Me.tbcContainer.Controls.Add(Me.txts1)
        Me.tbcContainer.Controls.Add(Me.txtc4)
        Me.tbcContainer.Controls.Add(Me.txtc3)
        Me.tbcContainer.Controls.Add(Me.txtc2)
        Me.tbcContainer.Controls.Add(Me.txtc1)
        Me.tbcContainer.Controls.Add(Me.Label148)
        Me.tbcContainer.Controls.Add(Me.Label147)
        Me.tbcContainer.Controls.Add(Me.Label146)
        Me.tbcContainer.Controls.Add(Me.Label145)
        Me.tbcContainer.Controls.Add(Me.cboEmptyContainerPlace)
        Me.tbcContainer.Controls.Add(Me.lblEmptyContainerPlace)
        Me.tbcContainer.Controls.Add(Me.GroupBox6)
        Me.tbcContainer.Controls.Add(Me.Label11)
        Me.tbcContainer.Controls.Add(Me.txtMWL)
        Me.tbcContainer.Controls.Add(Me.Label10)
        Me.tbcContainer.Controls.Add(Me.txtMWMP)
        Me.tbcContainer.Controls.Add(Me.chkFOBCargo)
        Me.tbcContainer.Controls.Add(Me.chkSlotExchange)
        Me.tbcContainer.Controls.Add(Me.chkSOC)
        Me.tbcContainer.Controls.Add(Me.chkEmptyMoving)
        Me.tbcContainer.Controls.Add(Me.chkTranSiteCargo)
        Me.tbcContainer.Controls.Add(Me.chkLoCalcargo)
        Me.tbcContainer.Controls.Add(Me.txtVentilation)
        Me.tbcContainer.Controls.Add(Me.lblVentilation)
        Me.tbcContainer.Controls.Add(Me.SpencialEquipment)
        Me.tbcContainer.Controls.Add(Me.txtSpencialEquipment)
        Me.tbcContainer.Controls.Add(Me.lblCold)
        Me.tbcContainer.Controls.Add(Me.txtCold)
        Me.tbcContainer.ForeColor = System.Drawing.Color.Maroon
        Me.tbcContainer.Location = New System.Drawing.Point(4, 22)
        Me.tbcContainer.Name = "tbcContainer"
        Me.tbcContainer.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcContainer.Size = New System.Drawing.Size(997, 312)
        Me.tbcContainer.TabIndex = 1
        Me.tbcContainer.Text = "Containers Information"
        Me.tbcContainer.ToolTipText = "Thông Tin Container"
        Me.tbcContainer.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.ForeColor = System.Drawing.Color.Blue
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(505, 257)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(66, 13)
        Me.Label128.TabIndex = 332
        Me.Label128.Text = "Description :"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label128, "Gross weight")
        '
        'txtdescriptionofGood
        '
        Me.txtdescriptionofGood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtdescriptionofGood.Location = New System.Drawing.Point(572, 254)
        Me.txtdescriptionofGood.Multiline = True
        Me.txtdescriptionofGood.Name = "txtdescriptionofGood"
        Me.txtdescriptionofGood.Size = New System.Drawing.Size(273, 52)
        Me.txtdescriptionofGood.TabIndex = 331
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(72, 257)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 330
        Me.Label2.Text = "Shipping marks :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label2, "Gross weight")
        '
        'txtshippingmarks
        '
        Me.txtshippingmarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtshippingmarks.Location = New System.Drawing.Point(159, 254)
        Me.txtshippingmarks.Multiline = True
        Me.txtshippingmarks.Name = "txtshippingmarks"
        Me.txtshippingmarks.Size = New System.Drawing.Size(323, 52)
        Me.txtshippingmarks.TabIndex = 329
        '
        'txtlcl_quantity1
        '
        Me.txtlcl_quantity1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlcl_quantity1.Location = New System.Drawing.Point(312, 31)
        Me.txtlcl_quantity1.Name = "txtlcl_quantity1"
        Me.txtlcl_quantity1.Size = New System.Drawing.Size(174, 21)
        Me.txtlcl_quantity1.TabIndex = 328
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.Transparent
        Me.Label173.ForeColor = System.Drawing.Color.Blue
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(241, 35)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(65, 13)
        Me.Label173.TabIndex = 314
        Me.Label173.Text = "Pkgs (LCL) :"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label173, "Gross weight")
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.ForeColor = System.Drawing.Color.Blue
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(665, 95)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(56, 13)
        Me.Label159.TabIndex = 312
        Me.Label159.Text = "FCL/LCL :"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label159, "Yêu Cầu Đặc Biệt")
        '
        'cbofcllcl
        '
        Me.cbofcllcl.FormattingEnabled = True
        Me.cbofcllcl.Items.AddRange(New Object() {"FCL", "LCL", "Air", "Local"})
        Me.cbofcllcl.Location = New System.Drawing.Point(723, 90)
        Me.cbofcllcl.Name = "cbofcllcl"
        Me.cbofcllcl.Size = New System.Drawing.Size(80, 21)
        Me.cbofcllcl.TabIndex = 311
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.Color.Blue
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(309, 114)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(50, 13)
        Me.Label142.TabIndex = 310
        Me.Label142.Text = "Type C. :"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label142, "Trọng lượng hàng cho phép/Cảng chính")
        '
        'txttypec
        '
        Me.txttypec.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttypec.ForeColor = System.Drawing.Color.Blue
        Me.txttypec.Location = New System.Drawing.Point(377, 108)
        Me.txttypec.Multiline = True
        Me.txttypec.Name = "txttypec"
        Me.txttypec.Size = New System.Drawing.Size(195, 22)
        Me.txttypec.TabIndex = 309
        '
        'txttype2
        '
        Me.txttype2.FormattingEnabled = True
        Me.txttype2.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txttype2.Location = New System.Drawing.Point(492, 7)
        Me.txttype2.Name = "txttype2"
        Me.txttype2.Size = New System.Drawing.Size(80, 21)
        Me.txttype2.TabIndex = 308
        '
        'txtquantity2
        '
        Me.txtquantity2.Location = New System.Drawing.Point(442, 7)
        Me.txtquantity2.Name = "txtquantity2"
        Me.txtquantity2.Size = New System.Drawing.Size(45, 20)
        Me.txtquantity2.TabIndex = 307
        '
        'txttype1
        '
        Me.txttype1.FormattingEnabled = True
        Me.txttype1.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txttype1.Location = New System.Drawing.Point(313, 7)
        Me.txttype1.Name = "txttype1"
        Me.txttype1.Size = New System.Drawing.Size(80, 21)
        Me.txttype1.TabIndex = 306
        '
        'txtquantity1
        '
        Me.txtquantity1.Location = New System.Drawing.Point(263, 7)
    End Sub

End Class

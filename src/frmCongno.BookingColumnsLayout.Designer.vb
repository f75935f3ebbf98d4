Partial Class frmCongno
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.Ventilation.DefaultCellStyle = DataGridViewCellStyle1
        Me.Ventilation.HeaderText = "Ventilation"
        Me.Ventilation.Name = "Ventilation"
        Me.Ventilation.ToolTipText = "Thông Gió"
        Me.EmptyContainerPlace.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.EmptyContainerPlace.DataPropertyName = "EmptyContainerPlace"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.EmptyContainerPlace.DefaultCellStyle = DataGridViewCellStyle2
        Me.EmptyContainerPlace.HeaderText = "Possition (Empty - Container)"
        Me.EmptyContainerPlace.Name = "EmptyContainerPlace"
        Me.EmptyContainerPlace.ToolTipText = "Đề Nghị Lấy Công Rỗng Tại"
        Me.EmptyContainerPlace.Visible = False
        Me.PackingWay.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PackingWay.DataPropertyName = "PackingWay"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.PackingWay.DefaultCellStyle = DataGridViewCellStyle3
        Me.PackingWay.HeaderText = "Packing Way"
        Me.PackingWay.Name = "PackingWay"
        Me.PackingWay.ToolTipText = "Phương Á Làm Hàng"
        Me.PackingWay.Visible = False
        Me.CustomsLiquiDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CustomsLiquiDate.DataPropertyName = "CustomsLiquiDate"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.CustomsLiquiDate.DefaultCellStyle = DataGridViewCellStyle4
        Me.CustomsLiquiDate.HeaderText = "CusToms LiquiDate"
        Me.CustomsLiquiDate.Name = "CustomsLiquiDate"
        Me.CustomsLiquiDate.ToolTipText = "Thanh Lý Hải Quan/Hạ Cảng"
        Me.CustomsLiquiDate.Width = 129
        Me.ServiceFeeder.DataPropertyName = "ServiceFeeder"
        Me.ServiceFeeder.HeaderText = "Service Feeder"
        Me.ServiceFeeder.Name = "ServiceFeeder"
        Me.LocalCargo.DataPropertyName = "LocalCargo"
        Me.LocalCargo.HeaderText = "Local Cargo"
        Me.LocalCargo.Name = "LocalCargo"
        Me.LocalCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocalCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EmptyMoving.DataPropertyName = "EmptyMoving"
        Me.EmptyMoving.HeaderText = "Empty Moving"
        Me.EmptyMoving.Name = "EmptyMoving"
        Me.EmptyMoving.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmptyMoving.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.TransiteCargo.DataPropertyName = "TransiteCargo"
        Me.TransiteCargo.HeaderText = "Transite Cargo"
        Me.TransiteCargo.Name = "TransiteCargo"
        Me.TransiteCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransiteCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SOC.DataPropertyName = "SOC"
        Me.SOC.HeaderText = "SOC"
        Me.SOC.Name = "SOC"
        Me.SOC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SOC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SlotExchange.DataPropertyName = "SlotExchange"
        Me.SlotExchange.HeaderText = "Slot Exchange"
        Me.SlotExchange.Name = "SlotExchange"
        Me.SlotExchange.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SlotExchange.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FOBCargo.DataPropertyName = "FOBCargo"
        Me.FOBCargo.HeaderText = "FOB Cargo"
        Me.FOBCargo.Name = "FOBCargo"
        Me.FOBCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FOBCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PaymentTerm.DataPropertyName = "PaymentTerm"
        Me.PaymentTerm.HeaderText = "Payment Term"
        Me.PaymentTerm.Name = "PaymentTerm"
        Me.FirstSendDate.DataPropertyName = "FirstSendDate"
        Me.FirstSendDate.HeaderText = "First Send"
        Me.FirstSendDate.Name = "FirstSendDate"
        Me.SecondSendDate.DataPropertyName = "SecondSendDate"
        Me.SecondSendDate.HeaderText = "Second Send "
        Me.SecondSendDate.Name = "SecondSendDate"
        Me.ThirdSendDate.DataPropertyName = "ThirdSendDate"
        Me.ThirdSendDate.HeaderText = "Third Send"
        Me.ThirdSendDate.Name = "ThirdSendDate"
        Me.SupplyDate.DataPropertyName = "SupplyDate"
        Me.SupplyDate.HeaderText = "Supply Date"
        Me.SupplyDate.Name = "SupplyDate"
        Me.ClosingTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ClosingTime.DataPropertyName = "ClosingTime"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.ClosingTime.DefaultCellStyle = DataGridViewCellStyle5
        Me.ClosingTime.HeaderText = "Closing Time"
        Me.ClosingTime.Name = "ClosingTime"
        Me.ClosingTime.ToolTipText = "Thời Hạn Chót Hạ Bãi"
        Me.ClosingTime.Visible = False
        Me.Tranship.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Tranship.DataPropertyName = "Tranship"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.Tranship.DefaultCellStyle = DataGridViewCellStyle6
        Me.Tranship.HeaderText = "Tranship"
        Me.Tranship.Name = "Tranship"
        Me.Tranship.ToolTipText = "Chuyển tải"
        Me.Tranship.Width = 81
        Me.LeavingDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LeavingDate.DataPropertyName = "LeavingDate"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        Me.LeavingDate.DefaultCellStyle = DataGridViewCellStyle7
        Me.LeavingDate.HeaderText = "Leaving Date "
        Me.LeavingDate.Name = "LeavingDate"
        Me.LeavingDate.ToolTipText = "Ngày đi"
        Me.LeavingDate.Visible = False
        Me.PortOfLoading.DataPropertyName = "PortOfLoading"
        Me.PortOfLoading.HeaderText = "PortOfLoading"
        Me.PortOfLoading.Name = "PortOfLoading"
        Me.PortOfUnLoading.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PortOfUnLoading.DataPropertyName = "PortOfUnLoading"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.PortOfUnLoading.DefaultCellStyle = DataGridViewCellStyle8
        Me.PortOfUnLoading.HeaderText = "Port Of Unloading"
        Me.PortOfUnLoading.Name = "PortOfUnLoading"
        Me.PortOfUnLoading.ToolTipText = "Cảng dỡ hàng"
        Me.PortOfUnLoading.Visible = False
        Me.Destination.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Destination.DataPropertyName = "Destination"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.Destination.DefaultCellStyle = DataGridViewCellStyle9
        Me.Destination.HeaderText = "Destination"
        Me.Destination.Name = "Destination"
        Me.Destination.ToolTipText = "Đích Cuối Cùng"
        Me.Destination.Visible = False
        Me.ReMarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ReMarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        Me.ReMarks.DefaultCellStyle = DataGridViewCellStyle10
        Me.ReMarks.HeaderText = "ReMarks"
        Me.ReMarks.Name = "ReMarks"
        Me.ReMarks.ToolTipText = "Diễn Giải"
        Me.ReMarks.Visible = False
        Me.MaxWMainPort.DataPropertyName = "MaxWMainPort"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        Me.MaxWMainPort.DefaultCellStyle = DataGridViewCellStyle11
        Me.MaxWMainPort.HeaderText = "Max W Main Port"
        Me.MaxWMainPort.Name = "MaxWMainPort"
        Me.MaxWLocal.DataPropertyName = "MaxWLocal"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        Me.MaxWLocal.DefaultCellStyle = DataGridViewCellStyle12
        Me.MaxWLocal.HeaderText = "Max W. Local"
        Me.MaxWLocal.Name = "MaxWLocal"
        Me.ContactUs.DataPropertyName = "ContactUs"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Me.ContactUs.DefaultCellStyle = DataGridViewCellStyle13
        Me.ContactUs.HeaderText = "Contact Us"
        Me.ContactUs.Name = "ContactUs"
        Me.BookingPerson.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BookingPerson.DataPropertyName = "BookingPerson"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        Me.BookingPerson.DefaultCellStyle = DataGridViewCellStyle14
        Me.BookingPerson.HeaderText = "Booking Person"
        Me.BookingPerson.Name = "BookingPerson"
        Me.BookingPerson.ToolTipText = "Ngừơi Booking"
        Me.BookingPerson.Visible = False
        Me.BookingDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BookingDate.DataPropertyName = "BookingDate"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        Me.BookingDate.DefaultCellStyle = DataGridViewCellStyle15
        Me.BookingDate.HeaderText = "Booking Date"
        Me.BookingDate.Name = "BookingDate"
        Me.BookingDate.ToolTipText = "Ngày Booking"
        Me.BookingDate.Visible = False
        Me.CloseTime.DataPropertyName = "CloseTime"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        Me.CloseTime.DefaultCellStyle = DataGridViewCellStyle16
        Me.CloseTime.HeaderText = "Close Time"
        Me.CloseTime.Name = "CloseTime"
        Me.CloseTime.ReadOnly = True
        Me.CloseTime.Visible = False
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.NullValue = False
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle17
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.ToolTipText = "Duyệt"
        Me.Approve.Visible = False
        Me.Continued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Editable.Visible = False
        Me.Editable.Width = 59
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle18
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserId.Visible = False
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle19
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.ToolTipText = "Ngày Cập Nhật"
        Me.UpdateTime.Visible = False
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(5, 27)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 21
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(617, 28)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 23
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'cxtmnuFreight
        '
        Me.cxtmnuFreight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cxtAdd, Me.cxtEdit, Me.cxtDelete, Me.DebitToolStripMenuItem, Me.CreditToolStripMenuItem})
        Me.cxtmnuFreight.Name = "cxtmnuFreight"
        Me.cxtmnuFreight.Size = New System.Drawing.Size(184, 114)
        '
        'cxtAdd
        '
        Me.cxtAdd.Name = "cxtAdd"
        Me.cxtAdd.Size = New System.Drawing.Size(183, 22)
        Me.cxtAdd.Text = "Add"
        Me.cxtAdd.Visible = False
        '
        'cxtEdit
        '
        Me.cxtEdit.Name = "cxtEdit"
        Me.cxtEdit.Size = New System.Drawing.Size(183, 22)
        Me.cxtEdit.Text = "Edit"
        Me.cxtEdit.Visible = False
        '
        'cxtDelete
        '
        Me.cxtDelete.Name = "cxtDelete"
        Me.cxtDelete.Size = New System.Drawing.Size(183, 22)
        Me.cxtDelete.Text = "Delete"
        Me.cxtDelete.Visible = False
        '
        'DebitToolStripMenuItem
        '
        Me.DebitToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.DebitToolStripMenuItem.Name = "DebitToolStripMenuItem"
        Me.DebitToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DebitToolStripMenuItem.Text = "Debit (Customer)"
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CreditToolStripMenuItem.Text = "Debit/Credit (Agent)"
        '
        'ctmactualfreight
        '
        Me.ctmactualfreight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFreightToolStripMenuItem})
        Me.ctmactualfreight.Name = "ctmactualfreight"
        Me.ctmactualfreight.Size = New System.Drawing.Size(140, 26)
        '
        'AddFreightToolStripMenuItem
        '
        Me.AddFreightToolStripMenuItem.Name = "AddFreightToolStripMenuItem"
        Me.AddFreightToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.AddFreightToolStripMenuItem.Text = "Add freight"
        '
        'frmCongno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 606)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.txtContainerOutboundNotify)
        Me.Controls.Add(Me.dgdContianerOutboundNotify)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.cmdFind)
        Me.Name = "frmCongno"
        Me.Text = "Công nợ Freight-Handling-Commission"
        Me.fraUpdate.ResumeLayout(False)
        Me.tab.ResumeLayout(False)
        Me.tab.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgdCongnoKhachHang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxKhachhang.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgdCongNohangTau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxHangtau.ResumeLayout(False)
        CType(Me.dgdFreight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgCongnoHandling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxHandling.ResumeLayout(False)
        CType(Me.dgdhandling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgdviewCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.dgdCongnoCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxCC.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dgdCongnoCS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxCS.ResumeLayout(False)
        CType(Me.dgdViewCS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cxtmnuFreight.ResumeLayout(False)
        Me.ctmactualfreight.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

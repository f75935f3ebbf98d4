Partial Class frmOutbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'XóaToolStripMenuItem1
        '
        Me.XóaToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.XóaToolStripMenuItem1.Text = "Xóa"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem1, Me.EditToolStripMenuItem2, Me.CancelToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem1
        '
        Me.AddToolStripMenuItem1.Name = "AddToolStripMenuItem1"
        Me.AddToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem1.Text = "Add"
        '
        'EditToolStripMenuItem2
        '
        Me.EditToolStripMenuItem2.Name = "EditToolStripMenuItem2"
        Me.EditToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem2.Text = "Edit"
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CancelToolStripMenuItem.Text = "Delete"
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem2, Me.EditToolStripMenuItem3, Me.DeleteToolStripMenuItem2})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem2
        '
        Me.AddToolStripMenuItem2.Name = "AddToolStripMenuItem2"
        Me.AddToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem2.Text = "Add"
        '
        'EditToolStripMenuItem3
        '
        Me.EditToolStripMenuItem3.Name = "EditToolStripMenuItem3"
        Me.EditToolStripMenuItem3.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem3.Text = "Edit"
        '
        'DeleteToolStripMenuItem2
        '
        Me.DeleteToolStripMenuItem2.Name = "DeleteToolStripMenuItem2"
        Me.DeleteToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem2.Text = "Delete"
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem3, Me.EditToolStripMenuItem4, Me.DeleteToolStripMenuItem3})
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
        'DeleteToolStripMenuItem3
        '
        Me.DeleteToolStripMenuItem3.Name = "DeleteToolStripMenuItem3"
        Me.DeleteToolStripMenuItem3.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem3.Text = "Delete"
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem4, Me.EditToolStripMenuItem6, Me.DeleteToolStripMenuItem4, Me.View3DToolStripMenuItem, Me.ExportToolStripMenuItem})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip7"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(117, 114)
        '
        'AddToolStripMenuItem4
        '
        Me.AddToolStripMenuItem4.Name = "AddToolStripMenuItem4"
        Me.AddToolStripMenuItem4.Size = New System.Drawing.Size(116, 22)
        Me.AddToolStripMenuItem4.Text = "Add"
        '
        'EditToolStripMenuItem6
        '
        Me.EditToolStripMenuItem6.Name = "EditToolStripMenuItem6"
        Me.EditToolStripMenuItem6.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem6.Text = "Edit"
        '
        'DeleteToolStripMenuItem4
        '
        Me.DeleteToolStripMenuItem4.Name = "DeleteToolStripMenuItem4"
        Me.DeleteToolStripMenuItem4.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem4.Text = "Delete"
        '
        'View3DToolStripMenuItem
        '
        Me.View3DToolStripMenuItem.Name = "View3DToolStripMenuItem"
        Me.View3DToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.View3DToolStripMenuItem.Text = "View 2D"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ContextMenuStrip9
        '
        Me.ContextMenuStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem5, Me.EditToolStripMenuItem7, Me.DeleteToolStripMenuItem5, Me.ExportExcelToolStripMenuItem})
        Me.ContextMenuStrip9.Name = "ContextMenuStrip9"
        Me.ContextMenuStrip9.Size = New System.Drawing.Size(140, 92)
        '
        'AddToolStripMenuItem5
        '
        Me.AddToolStripMenuItem5.Name = "AddToolStripMenuItem5"
        Me.AddToolStripMenuItem5.Size = New System.Drawing.Size(139, 22)
        Me.AddToolStripMenuItem5.Text = "Add"
        '
        'EditToolStripMenuItem7
        '
        Me.EditToolStripMenuItem7.Name = "EditToolStripMenuItem7"
        Me.EditToolStripMenuItem7.Size = New System.Drawing.Size(139, 22)
        Me.EditToolStripMenuItem7.Text = "Edit"
        '
        'DeleteToolStripMenuItem5
        '
        Me.DeleteToolStripMenuItem5.Name = "DeleteToolStripMenuItem5"
        Me.DeleteToolStripMenuItem5.Size = New System.Drawing.Size(139, 22)
        Me.DeleteToolStripMenuItem5.Text = "Delete"
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ExportExcelToolStripMenuItem.Text = "Export Excel."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.*"
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.Name = "ContextMenuStrip8"
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(61, 4)
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.cmdcancelCashloan)
        Me.TabPage11.Controls.Add(Me.cmdOKcashLoan)
        Me.TabPage11.Controls.Add(Me.txtCashLoanDetails)
        Me.TabPage11.Controls.Add(Me.txtlower)
        Me.TabPage11.Controls.Add(Me.txtCapital)
        Me.TabPage11.Controls.Add(Me.txtdateOfRepayment)
        Me.TabPage11.Controls.Add(Me.txtDateOfLoan)
        Me.TabPage11.Controls.Add(Me.txtPurposes)
        Me.TabPage11.Controls.Add(Me.Label157)
        Me.TabPage11.Controls.Add(Me.Label158)
        Me.TabPage11.Controls.Add(Me.Label159)
        Me.TabPage11.Controls.Add(Me.Label160)
        Me.TabPage11.Controls.Add(Me.cbocurrency)
        Me.TabPage11.Controls.Add(Me.Label161)
        Me.TabPage11.Controls.Add(Me.Label162)
        Me.TabPage11.Controls.Add(Me.Label163)
        Me.TabPage11.Controls.Add(Me.dgdcashloan)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(989, 368)
        Me.TabPage11.TabIndex = 21
        Me.TabPage11.Text = "Tạm ứng"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'cmdcancelCashloan
        '
        Me.cmdcancelCashloan.Location = New System.Drawing.Point(195, 314)
        Me.cmdcancelCashloan.Name = "cmdcancelCashloan"
        Me.cmdcancelCashloan.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancelCashloan.TabIndex = 548
        Me.cmdcancelCashloan.Text = "Cancel"
        Me.cmdcancelCashloan.UseVisualStyleBackColor = True
        '
        'cmdOKcashLoan
        '
        Me.cmdOKcashLoan.Location = New System.Drawing.Point(114, 314)
        Me.cmdOKcashLoan.Name = "cmdOKcashLoan"
        Me.cmdOKcashLoan.Size = New System.Drawing.Size(75, 23)
        Me.cmdOKcashLoan.TabIndex = 547
        Me.cmdOKcashLoan.Text = "Ok"
        Me.cmdOKcashLoan.UseVisualStyleBackColor = True
        '
        'txtCashLoanDetails
        '
        Me.txtCashLoanDetails.Location = New System.Drawing.Point(113, 261)
        Me.txtCashLoanDetails.Multiline = True
        Me.txtCashLoanDetails.Name = "txtCashLoanDetails"
        Me.txtCashLoanDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCashLoanDetails.Size = New System.Drawing.Size(383, 47)
        Me.txtCashLoanDetails.TabIndex = 545
        '
        'txtlower
        '
        Me.txtlower.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtlower.Location = New System.Drawing.Point(552, 235)
        Me.txtlower.Name = "txtlower"
        Me.txtlower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlower.Size = New System.Drawing.Size(415, 20)
        Me.txtlower.TabIndex = 543
        '
        'txtCapital
        '
        Me.txtCapital.Location = New System.Drawing.Point(357, 235)
        Me.txtCapital.Name = "txtCapital"
        Me.txtCapital.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCapital.Size = New System.Drawing.Size(139, 20)
        Me.txtCapital.TabIndex = 541
        '
        'txtdateOfRepayment
        '
        Me.txtdateOfRepayment.Location = New System.Drawing.Point(113, 235)
        Me.txtdateOfRepayment.Name = "txtdateOfRepayment"
        Me.txtdateOfRepayment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdateOfRepayment.Size = New System.Drawing.Size(138, 20)
        Me.txtdateOfRepayment.TabIndex = 539
        '
        'txtDateOfLoan
        '
        Me.txtDateOfLoan.Location = New System.Drawing.Point(357, 209)
        Me.txtDateOfLoan.Name = "txtDateOfLoan"
        Me.txtDateOfLoan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateOfLoan.Size = New System.Drawing.Size(139, 20)
        Me.txtDateOfLoan.TabIndex = 535
        '
        'txtPurposes
        '
        Me.txtPurposes.Location = New System.Drawing.Point(113, 209)
        Me.txtPurposes.Name = "txtPurposes"
        Me.txtPurposes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPurposes.Size = New System.Drawing.Size(138, 20)
        Me.txtPurposes.TabIndex = 533
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label157.Location = New System.Drawing.Point(12, 264)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(99, 13)
        Me.Label157.TabIndex = 546
        Me.Label157.Text = "Cash Loan Details :"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label158.Location = New System.Drawing.Point(504, 238)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(42, 13)
        Me.Label158.TabIndex = 544
        Me.Label158.Text = "Lower :"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label159.Location = New System.Drawing.Point(305, 238)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(45, 13)
        Me.Label159.TabIndex = 542
        Me.Label159.Text = "Capital :"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label160.Location = New System.Drawing.Point(11, 238)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(100, 13)
        Me.Label160.TabIndex = 540
        Me.Label160.Text = "Date of repayment :"
        '
        'cbocurrency
        '
        Me.cbocurrency.FormattingEnabled = True
        Me.cbocurrency.Items.AddRange(New Object() {"VND", "USD"})
        Me.cbocurrency.Location = New System.Drawing.Point(552, 208)
        Me.cbocurrency.Name = "cbocurrency"
        Me.cbocurrency.Size = New System.Drawing.Size(76, 21)
        Me.cbocurrency.TabIndex = 538
        Me.cbocurrency.Text = "VND"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label161.Location = New System.Drawing.Point(517, 212)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(29, 13)
        Me.Label161.TabIndex = 537
        Me.Label161.Text = "Cur :"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label162.Location = New System.Drawing.Point(276, 212)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(75, 13)
        Me.Label162.TabIndex = 536
        Me.Label162.Text = "Date of Loan :"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label163.Location = New System.Drawing.Point(11, 212)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(57, 13)
        Me.Label163.TabIndex = 534
        Me.Label163.Text = "Purposes :"
        '
        'dgdcashloan
        '
        Me.dgdcashloan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdcashloan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdcashloan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.dgdcashloan.ContextMenuStrip = Me.ContextMenuStrip9
        Me.dgdcashloan.Location = New System.Drawing.Point(6, 12)
        Me.dgdcashloan.Name = "dgdcashloan"
        Me.dgdcashloan.Size = New System.Drawing.Size(961, 178)
        Me.dgdcashloan.TabIndex = 532
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Column1"
        Me.Column1.HeaderText = "CashLoanID"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Column2"
        Me.Column2.HeaderText = "InboundID"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "Column3"
        Me.Column3.HeaderText = "Purposes"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Column4"
        Me.Column4.HeaderText = "Date of Loan"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "Column5"
        Me.Column5.HeaderText = "Currency"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "Column6"
        Me.Column6.HeaderText = "Date of repayment"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "Column7"
        Me.Column7.HeaderText = "Capital"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "Column8"
        Me.Column8.HeaderText = "Lowercase"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "Column9"
        Me.Column9.HeaderText = "Cash Loan Details"
        Me.Column9.Name = "Column9"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.txtprofit)
        Me.TabPage8.Controls.Add(Me.txttongchi)
        Me.TabPage8.Controls.Add(Me.txttongthu)
        Me.TabPage8.Controls.Add(Me.Label35)
        Me.TabPage8.Controls.Add(Me.Label34)
        Me.TabPage8.Controls.Add(Me.Label36)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(989, 368)
        Me.TabPage8.TabIndex = 18
        Me.TabPage8.Text = "Lợi nhuận"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'txtprofit
        '
        Me.txtprofit.Location = New System.Drawing.Point(102, 96)
        Me.txtprofit.Name = "txtprofit"
        Me.txtprofit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtprofit.Size = New System.Drawing.Size(176, 20)
        Me.txtprofit.TabIndex = 247
        '
        'txttongchi
        '
        Me.txttongchi.Location = New System.Drawing.Point(102, 57)
        Me.txttongchi.Name = "txttongchi"
        Me.txttongchi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongchi.Size = New System.Drawing.Size(176, 20)
        Me.txttongchi.TabIndex = 245
        '
        'txttongthu
        '
        Me.txttongthu.Location = New System.Drawing.Point(103, 19)
        Me.txttongthu.Name = "txttongthu"
        Me.txttongthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongthu.Size = New System.Drawing.Size(176, 20)
        Me.txttongthu.TabIndex = 243
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label35.Location = New System.Drawing.Point(22, 99)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 13)
        Me.Label35.TabIndex = 248
        Me.Label35.Text = "Profit :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label34.Location = New System.Drawing.Point(22, 60)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 13)
        Me.Label34.TabIndex = 246
        Me.Label34.Text = "Total Credit :"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label36.Location = New System.Drawing.Point(23, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 13)
        Me.Label36.TabIndex = 244
        Me.Label36.Text = "Total Debit :"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chkinTheodoi)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.txtbangoc)
        Me.TabPage3.Controls.Add(Me.txtngaychungtu)
        Me.TabPage3.Controls.Add(Me.txtValidUser)
        Me.TabPage3.Controls.Add(Me.txtTimer)
        Me.TabPage3.Controls.Add(Me.txtRemarks_theodoi)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.cmdselect)
        Me.TabPage3.Controls.Add(Me.cboUser)
        Me.TabPage3.Controls.Add(Me.cmdcanceltheodoi)
        Me.TabPage3.Controls.Add(Me.cmdoktheodoi)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.cboitems)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.dgdtheodoi)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(989, 368)
        Me.TabPage3.TabIndex = 17
        Me.TabPage3.Text = "Theo dõi dịch vụ"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chkinTheodoi
        '
        Me.chkinTheodoi.AutoSize = True
        Me.chkinTheodoi.Location = New System.Drawing.Point(718, 229)
        Me.chkinTheodoi.Name = "chkinTheodoi"
        Me.chkinTheodoi.Size = New System.Drawing.Size(47, 17)
        Me.chkinTheodoi.TabIndex = 9
        Me.chkinTheodoi.Text = "Print"
        Me.chkinTheodoi.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(658, 208)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "(Bản gốc)"
        '
        'txtbangoc
        '
        Me.txtbangoc.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtbangoc.Location = New System.Drawing.Point(663, 227)
        Me.txtbangoc.MaxLength = 11
        Me.txtbangoc.Name = "txtbangoc"
        Me.txtbangoc.Size = New System.Drawing.Size(46, 20)
        Me.txtbangoc.TabIndex = 8
        '
        'txtngaychungtu
        '
        Me.txtngaychungtu.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtngaychungtu.Location = New System.Drawing.Point(527, 228)
        Me.txtngaychungtu.MaxLength = 11
        Me.txtngaychungtu.Name = "txtngaychungtu"
        Me.txtngaychungtu.Size = New System.Drawing.Size(130, 20)
        Me.txtngaychungtu.TabIndex = 7
        '
        'txtValidUser
        '
        Me.txtValidUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidUser.Location = New System.Drawing.Point(277, 199)
        Me.txtValidUser.Name = "txtValidUser"
        Me.txtValidUser.Size = New System.Drawing.Size(243, 22)
        Me.txtValidUser.TabIndex = 2
        '
        'txtTimer
        '
        Me.txtTimer.Location = New System.Drawing.Point(100, 324)
        Me.txtTimer.MaxLength = 11
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(130, 20)
        Me.txtTimer.TabIndex = 12
        '
        'txtRemarks_theodoi
        '
        Me.txtRemarks_theodoi.Location = New System.Drawing.Point(100, 254)
        Me.txtRemarks_theodoi.Multiline = True
        Me.txtRemarks_theodoi.Name = "txtRemarks_theodoi"
        Me.txtRemarks_theodoi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarks_theodoi.Size = New System.Drawing.Size(877, 65)
        Me.txtRemarks_theodoi.TabIndex = 10
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(527, 209)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "(Ngày chứng từ)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(234, 328)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 13)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "(ddmmyy ->081113)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(17, 204)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 524
        Me.Label32.Text = "User :"
        '
        'cmdselect
        '
        Me.cmdselect.ForeColor = System.Drawing.Color.Navy
        Me.cmdselect.Location = New System.Drawing.Point(234, 196)
        Me.cmdselect.Name = "cmdselect"
        Me.cmdselect.Size = New System.Drawing.Size(27, 23)
        Me.cmdselect.TabIndex = 522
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
        Me.cboUser.Location = New System.Drawing.Point(100, 197)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(128, 24)
        Me.cboUser.TabIndex = 1
        '
        'cmdcanceltheodoi
        '
        Me.cmdcanceltheodoi.Location = New System.Drawing.Point(439, 322)
        Me.cmdcanceltheodoi.Name = "cmdcanceltheodoi"
        Me.cmdcanceltheodoi.Size = New System.Drawing.Size(75, 23)
        Me.cmdcanceltheodoi.TabIndex = 15
        Me.cmdcanceltheodoi.Text = "Cancel"
        Me.cmdcanceltheodoi.UseVisualStyleBackColor = True
        '
        'cmdoktheodoi
        '
        Me.cmdoktheodoi.Location = New System.Drawing.Point(358, 322)
        Me.cmdoktheodoi.Name = "cmdoktheodoi"
        Me.cmdoktheodoi.Size = New System.Drawing.Size(75, 23)
        Me.cmdoktheodoi.TabIndex = 14
        Me.cmdoktheodoi.Text = "Ok"
        Me.cmdoktheodoi.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(15, 325)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 26)
        Me.Label30.TabIndex = 518
        Me.Label30.Text = "Timer :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Thông báo)"
        '
        'cboitems
        '
        Me.cboitems.DropDownWidth = 400
        Me.cboitems.FormattingEnabled = True
        Me.cboitems.Items.AddRange(New Object() {"NGAY KH NHAN HOA DON", "NGAY PHAT LENH", "NGUOI LIEN LAC", "EMAIL LIEN LAC", "NGAY MO FILE", "NGAY DONG FILE", "NGAY GUI THONG BAO", "NGAY DUA CHUNG TU CHO KHACH HANG", "NHAP KHO", "XUAT KHO"})
        Me.cboitems.Location = New System.Drawing.Point(100, 227)
        Me.cboitems.Name = "cboitems"
        Me.cboitems.Size = New System.Drawing.Size(420, 21)
        Me.cboitems.TabIndex = 5
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 257)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 26)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Remarks :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Loại chứng từ)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 515
        Me.Label29.Text = "Items :"
        '
        'dgdtheodoi
        '
        Me.dgdtheodoi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdtheodoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdtheodoi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.outboundid_Theodoi, Me.theodoilohangID, Me.items, Me.remarks, Me.Timer, Me.ngaychungtu, Me.bangoc, Me.intheodoi, Me.validUser, Me.userupdate_theodoi, Me.dateupdate_theodoi})
        Me.dgdtheodoi.ContextMenuStrip = Me.ContextMenuStrip6
        Me.dgdtheodoi.Location = New System.Drawing.Point(11, 8)
        Me.dgdtheodoi.Name = "dgdtheodoi"
        Me.dgdtheodoi.Size = New System.Drawing.Size(975, 182)
        Me.dgdtheodoi.TabIndex = 0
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
        Me.remarks.HeaderText = "Remarks (Loại chứng từ)"
        Me.remarks.Name = "remarks"
        '
        'Timer
        '
        Me.Timer.DataPropertyName = "Timer"
        Me.Timer.HeaderText = "Timer (Ngày thông báo)"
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
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.txtngaypsPhiCredit)
        Me.TabPage15.Controls.Add(Me.Label68)
        Me.TabPage15.Controls.Add(Me.txtDiscountVNDCredit)
        Me.TabPage15.Controls.Add(Me.Label69)
        Me.TabPage15.Controls.Add(Me.txtvisafeeReceiptNoCredit)
        Me.TabPage15.Controls.Add(Me.Label70)
        Me.TabPage15.Controls.Add(Me.txtKindofserviceCredit)
        Me.TabPage15.Controls.Add(Me.Label71)
        Me.TabPage15.Controls.Add(Me.txtVOANoCredit)
        Me.TabPage15.Controls.Add(Me.Label72)
        Me.TabPage15.Controls.Add(Me.txtNhanvienphutrachCredit)
        Me.TabPage15.Controls.Add(Me.Label73)
        Me.TabPage15.Controls.Add(Me.Label74)
        Me.TabPage15.Controls.Add(Me.txtpaxCredit)
        Me.TabPage15.Controls.Add(Me.chkManualCredit)
        Me.TabPage15.Controls.Add(Me.Label165)
        Me.TabPage15.Controls.Add(Me.txtsumSelect1)
        Me.TabPage15.Controls.Add(Me.txtNoCredit)
        Me.TabPage15.Controls.Add(Me.txtpricenotaxvndcredit)
        Me.TabPage15.Controls.Add(Me.txtinvoicenocredit)
        Me.TabPage15.Controls.Add(Me.txtinvoicecredit)
        Me.TabPage15.Controls.Add(Me.txtpricetaxcredit)
        Me.TabPage15.Controls.Add(Me.txtexcredit)
        Me.TabPage15.Controls.Add(Me.txtunitpricecredit)
        Me.TabPage15.Controls.Add(Me.txtquantitycredit)
        Me.TabPage15.Controls.Add(Me.txtremarkscredit)
        Me.TabPage15.Controls.Add(Me.txtpricecredit)
        Me.TabPage15.Controls.Add(Me.txttaxcredit)
        Me.TabPage15.Controls.Add(Me.txtunitcredit)
        Me.TabPage15.Controls.Add(Me.txtpricenotaxcredit)
        Me.TabPage15.Controls.Add(Me.txtcurrcredit)
        Me.TabPage15.Controls.Add(Me.Button26)
        Me.TabPage15.Controls.Add(Me.Label49)
        Me.TabPage15.Controls.Add(Me.Label247)
        Me.TabPage15.Controls.Add(Me.chkpaycredit)
        Me.TabPage15.Controls.Add(Me.Label248)
        Me.TabPage15.Controls.Add(Me.cmdcancel_credit)
        Me.TabPage15.Controls.Add(Me.cmdok_credit)
        Me.TabPage15.Controls.Add(Me.cmdnguoccredit)
        Me.TabPage15.Controls.Add(Me.Label249)
        Me.TabPage15.Controls.Add(Me.Label250)
        Me.TabPage15.Controls.Add(Me.Label251)
        Me.TabPage15.Controls.Add(Me.Label252)
        Me.TabPage15.Controls.Add(Me.chkoscredit)
        Me.TabPage15.Controls.Add(Me.Label253)
        Me.TabPage15.Controls.Add(Me.Label254)
        Me.TabPage15.Controls.Add(Me.Label255)
        Me.TabPage15.Controls.Add(Me.cbocuscredit)
        Me.TabPage15.Controls.Add(Me.cboitemcredit)
        Me.TabPage15.Controls.Add(Me.Label256)
        Me.TabPage15.Controls.Add(Me.Label257)
        Me.TabPage15.Controls.Add(Me.Label258)
        Me.TabPage15.Controls.Add(Me.Label259)
        Me.TabPage15.Controls.Add(Me.Label260)
        Me.TabPage15.Controls.Add(Me.Label261)
        Me.TabPage15.Controls.Add(Me.Label262)
        Me.TabPage15.Controls.Add(Me.Label263)
        Me.TabPage15.Controls.Add(Me.dgdCreditGrid)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(989, 368)
        Me.TabPage15.TabIndex = 15
        Me.TabPage15.Text = "Chi tiết phải trả"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'txtngaypsPhiCredit
        '
        Me.txtngaypsPhiCredit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtngaypsPhiCredit.Location = New System.Drawing.Point(207, 237)
        Me.txtngaypsPhiCredit.Name = "txtngaypsPhiCredit"
        Me.txtngaypsPhiCredit.Size = New System.Drawing.Size(87, 20)
        Me.txtngaypsPhiCredit.TabIndex = 631
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(833, 306)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 13)
        Me.Label68.TabIndex = 630
        Me.Label68.Text = "Discount :"
        '
        'txtDiscountVNDCredit
        '
        Me.txtDiscountVNDCredit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiscountVNDCredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtDiscountVNDCredit.Location = New System.Drawing.Point(896, 303)
        Me.txtDiscountVNDCredit.Name = "txtDiscountVNDCredit"
        Me.txtDiscountVNDCredit.Size = New System.Drawing.Size(75, 20)
        Me.txtDiscountVNDCredit.TabIndex = 629
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(828, 220)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(93, 13)
        Me.Label69.TabIndex = 628
        Me.Label69.Text = "Visa Receipt No. :"
        '
        'txtvisafeeReceiptNoCredit
        '
        Me.txtvisafeeReceiptNoCredit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtvisafeeReceiptNoCredit.Location = New System.Drawing.Point(831, 236)
        Me.txtvisafeeReceiptNoCredit.Name = "txtvisafeeReceiptNoCredit"
        Me.txtvisafeeReceiptNoCredit.Size = New System.Drawing.Size(141, 20)
        Me.txtvisafeeReceiptNoCredit.TabIndex = 627
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(573, 221)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(49, 26)
        Me.Label70.TabIndex = 626
        Me.Label70.Text = "Kind of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Service :"
        '
        'txtKindofserviceCredit
        '
        Me.txtKindofserviceCredit.Location = New System.Drawing.Point(628, 220)
        Me.txtKindofserviceCredit.Multiline = True
        Me.txtKindofserviceCredit.Name = "txtKindofserviceCredit"
        Me.txtKindofserviceCredit.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtKindofserviceCredit.Size = New System.Drawing.Size(195, 37)
        Me.txtKindofserviceCredit.TabIndex = 625
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(482, 221)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(55, 13)
        Me.Label71.TabIndex = 624
        Me.Label71.Text = "VOA No. :"
        '
        'txtVOANoCredit
        '
        Me.txtVOANoCredit.Location = New System.Drawing.Point(485, 237)
        Me.txtVOANoCredit.Name = "txtVOANoCredit"
        Me.txtVOANoCredit.Size = New System.Drawing.Size(85, 20)
        Me.txtVOANoCredit.TabIndex = 623
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(300, 221)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(110, 13)
        Me.Label72.TabIndex = 622
        Me.Label72.Text = "Nhân viên phụ trách :"
        '
        'txtNhanvienphutrachCredit
        '
        Me.txtNhanvienphutrachCredit.Location = New System.Drawing.Point(300, 237)
        Me.txtNhanvienphutrachCredit.Name = "txtNhanvienphutrachCredit"
        Me.txtNhanvienphutrachCredit.Size = New System.Drawing.Size(177, 20)
        Me.txtNhanvienphutrachCredit.TabIndex = 621
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(204, 221)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(74, 13)
        Me.Label73.TabIndex = 620
        Me.Label73.Text = "Ngày PS phí :"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(13, 221)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(31, 13)
        Me.Label74.TabIndex = 618
        Me.Label74.Text = "Pax :"
        '
        'txtpaxCredit
        '
        Me.txtpaxCredit.Location = New System.Drawing.Point(49, 221)
        Me.txtpaxCredit.Multiline = True
        Me.txtpaxCredit.Name = "txtpaxCredit"
        Me.txtpaxCredit.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtpaxCredit.Size = New System.Drawing.Size(148, 36)
        Me.txtpaxCredit.TabIndex = 617
        '
        'chkManualCredit
        '
        Me.chkManualCredit.AutoSize = True
        Me.chkManualCredit.Location = New System.Drawing.Point(460, 9)
        Me.chkManualCredit.Name = "chkManualCredit"
        Me.chkManualCredit.Size = New System.Drawing.Size(87, 17)
        Me.chkManualCredit.TabIndex = 600
        Me.chkManualCredit.Text = "Manual input"
        Me.chkManualCredit.UseVisualStyleBackColor = True
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(301, 10)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(37, 13)
        Me.Label165.TabIndex = 579
        Me.Label165.Text = "Sum..."
        '
        'txtsumSelect1
        '
        Me.txtsumSelect1.BackColor = System.Drawing.Color.MistyRose
        Me.txtsumSelect1.Location = New System.Drawing.Point(345, 6)
        Me.txtsumSelect1.Name = "txtsumSelect1"
        Me.txtsumSelect1.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect1.TabIndex = 578
        '
        'txtNoCredit
        '
        Me.txtNoCredit.BackColor = System.Drawing.Color.PowderBlue
        Me.txtNoCredit.Location = New System.Drawing.Point(76, 6)
        Me.txtNoCredit.Name = "txtNoCredit"
        Me.txtNoCredit.Size = New System.Drawing.Size(189, 20)
        Me.txtNoCredit.TabIndex = 575
        '
        'txtpricenotaxvndcredit
        '
        Me.txtpricenotaxvndcredit.Location = New System.Drawing.Point(569, 279)
        Me.txtpricenotaxvndcredit.Name = "txtpricenotaxvndcredit"
        Me.txtpricenotaxvndcredit.Size = New System.Drawing.Size(107, 20)
        Me.txtpricenotaxvndcredit.TabIndex = 9
        '
        'txtinvoicenocredit
        '
        Me.txtinvoicenocredit.Location = New System.Drawing.Point(244, 327)
        Me.txtinvoicenocredit.Name = "txtinvoicenocredit"
        Me.txtinvoicenocredit.Size = New System.Drawing.Size(140, 20)
        Me.txtinvoicenocredit.TabIndex = 16
        '
        'txtinvoicecredit
        '
        Me.txtinvoicecredit.Location = New System.Drawing.Point(87, 328)
        Me.txtinvoicecredit.Name = "txtinvoicecredit"
        Me.txtinvoicecredit.Size = New System.Drawing.Size(151, 20)
        Me.txtinvoicecredit.TabIndex = 15
        '
        'txtpricetaxcredit
        '
        Me.txtpricetaxcredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricetaxcredit.Location = New System.Drawing.Point(741, 278)
        Me.txtpricetaxcredit.Name = "txtpricetaxcredit"
        Me.txtpricetaxcredit.Size = New System.Drawing.Size(100, 20)
        Me.txtpricetaxcredit.TabIndex = 11
        '
        'txtexcredit
        '
        Me.txtexcredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtexcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexcredit.Location = New System.Drawing.Point(523, 278)
        Me.txtexcredit.Name = "txtexcredit"
        Me.txtexcredit.Size = New System.Drawing.Size(40, 20)
        Me.txtexcredit.TabIndex = 8
        Me.txtexcredit.Text = "1"
        '
        'txtunitpricecredit
        '
        Me.txtunitpricecredit.Location = New System.Drawing.Point(386, 279)
        Me.txtunitpricecredit.Name = "txtunitpricecredit"
        Me.txtunitpricecredit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricecredit.TabIndex = 5
        '
        'txtquantitycredit
        '
        Me.txtquantitycredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtquantitycredit.Location = New System.Drawing.Point(354, 279)
        Me.txtquantitycredit.Name = "txtquantitycredit"
        Me.txtquantitycredit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitycredit.TabIndex = 4
        '
        'txtremarkscredit
        '
        Me.txtremarkscredit.Location = New System.Drawing.Point(441, 309)
        Me.txtremarkscredit.Multiline = True
        Me.txtremarkscredit.Name = "txtremarkscredit"
        Me.txtremarkscredit.Size = New System.Drawing.Size(365, 47)
        Me.txtremarkscredit.TabIndex = 17
        '
        'txtpricecredit
        '
        Me.txtpricecredit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpricecredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricecredit.Location = New System.Drawing.Point(847, 278)
        Me.txtpricecredit.Name = "txtpricecredit"
        Me.txtpricecredit.Size = New System.Drawing.Size(125, 20)
        Me.txtpricecredit.TabIndex = 12
        '
        'txttaxcredit
        '
        Me.txttaxcredit.BackColor = System.Drawing.SystemColors.Window
        Me.txttaxcredit.Location = New System.Drawing.Point(682, 279)
        Me.txttaxcredit.Name = "txttaxcredit"
        Me.txttaxcredit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxcredit.TabIndex = 10
        '
        'txtunitcredit
        '
        Me.txtunitcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitcredit.Location = New System.Drawing.Point(321, 279)
        Me.txtunitcredit.Name = "txtunitcredit"
        Me.txtunitcredit.Size = New System.Drawing.Size(32, 20)
        Me.txtunitcredit.TabIndex = 3
        '
        'txtpricenotaxcredit
        '
        Me.txtpricenotaxcredit.Location = New System.Drawing.Point(450, 279)
        Me.txtpricenotaxcredit.Name = "txtpricenotaxcredit"
        Me.txtpricenotaxcredit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxcredit.TabIndex = 6
        '
        'txtcurrcredit
        '
        Me.txtcurrcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrcredit.Location = New System.Drawing.Point(290, 279)
        Me.txtcurrcredit.Name = "txtcurrcredit"
        Me.txtcurrcredit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrcredit.TabIndex = 2
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(937, 256)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(36, 23)
        Me.Button26.TabIndex = 577
        Me.Button26.Text = "Cal."
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(11, 9)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 13)
        Me.Label49.TabIndex = 576
        Me.Label49.Text = "No. Credit :"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(554, 258)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(105, 13)
        Me.Label247.TabIndex = 534
        Me.Label247.Text = "Price no Tax (VND) :"
        '
        'chkpaycredit
        '
        Me.chkpaycredit.AutoSize = True
        Me.chkpaycredit.Location = New System.Drawing.Point(58, 334)
        Me.chkpaycredit.Name = "chkpaycredit"
        Me.chkpaycredit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaycredit.TabIndex = 14
        Me.chkpaycredit.UseVisualStyleBackColor = True
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(742, 259)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(64, 13)
        Me.Label248.TabIndex = 529
        Me.Label248.Text = "Price (Tax) :"
        '
        'cmdcancel_credit
        '
        Me.cmdcancel_credit.Location = New System.Drawing.Point(816, 325)
        Me.cmdcancel_credit.Name = "cmdcancel_credit"
        Me.cmdcancel_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_credit.TabIndex = 18
        Me.cmdcancel_credit.Text = "Cancel"
        Me.cmdcancel_credit.UseVisualStyleBackColor = True
        '
        'cmdok_credit
        '
        Me.cmdok_credit.Location = New System.Drawing.Point(897, 325)
        Me.cmdok_credit.Name = "cmdok_credit"
        Me.cmdok_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_credit.TabIndex = 19
        Me.cmdok_credit.Text = "Ok"
        Me.cmdok_credit.UseVisualStyleBackColor = True
        '
        'cmdnguoccredit
        '
        Me.cmdnguoccredit.Location = New System.Drawing.Point(721, 276)
        Me.cmdnguoccredit.Name = "cmdnguoccredit"
        Me.cmdnguoccredit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguoccredit.TabIndex = 7
        Me.cmdnguoccredit.Text = "<"
        Me.cmdnguoccredit.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(524, 259)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(28, 13)
        Me.Label249.TabIndex = 524
        Me.Label249.Text = "Exc."
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(243, 311)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(51, 13)
        Me.Label250.TabIndex = 523
        Me.Label250.Text = "Inv. No. :"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(84, 312)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(85, 13)
        Me.Label251.TabIndex = 522
        Me.Label251.Text = "Date Received :"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(14, 312)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(42, 13)
        Me.Label252.TabIndex = 521
        Me.Label252.Text = "(chi hộ)"
        '
        'chkoscredit
        '
        Me.chkoscredit.AutoSize = True
        Me.chkoscredit.Location = New System.Drawing.Point(34, 334)
        Me.chkoscredit.Name = "chkoscredit"
        Me.chkoscredit.Size = New System.Drawing.Size(15, 14)
        Me.chkoscredit.TabIndex = 13
        Me.chkoscredit.UseVisualStyleBackColor = True
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(55, 312)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(28, 13)
        Me.Label253.TabIndex = 520
        Me.Label253.Text = "Pay."
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(383, 260)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(59, 13)
        Me.Label254.TabIndex = 515
        Me.Label254.Text = "Unit Price :"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(352, 260)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(26, 13)
        Me.Label255.TabIndex = 514
        Me.Label255.Text = "Qty."
        '
        'cbocuscredit
        '
        Me.cbocuscredit.DropDownWidth = 400
        Me.cbocuscredit.FormattingEnabled = True
    End Sub

End Class

Partial Class frmInbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInbound))
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(988, 379)
        Me.TabPage7.TabIndex = 17
        Me.TabPage7.Text = "Cash Loan"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'cmdcancelCashloan
        '
        Me.cmdcancelCashloan.Location = New System.Drawing.Point(422, 284)
        Me.cmdcancelCashloan.Name = "cmdcancelCashloan"
        Me.cmdcancelCashloan.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancelCashloan.TabIndex = 531
        Me.cmdcancelCashloan.Text = "Cancel"
        Me.cmdcancelCashloan.UseVisualStyleBackColor = True
        '
        'cmdOKcashLoan
        '
        Me.cmdOKcashLoan.Location = New System.Drawing.Point(341, 284)
        Me.cmdOKcashLoan.Name = "cmdOKcashLoan"
        Me.cmdOKcashLoan.Size = New System.Drawing.Size(75, 23)
        Me.cmdOKcashLoan.TabIndex = 530
        Me.cmdOKcashLoan.Text = "Ok"
        Me.cmdOKcashLoan.UseVisualStyleBackColor = True
        '
        'txtCashLoanDetails
        '
        Me.txtCashLoanDetails.Location = New System.Drawing.Point(114, 231)
        Me.txtCashLoanDetails.Multiline = True
        Me.txtCashLoanDetails.Name = "txtCashLoanDetails"
        Me.txtCashLoanDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCashLoanDetails.Size = New System.Drawing.Size(383, 47)
        Me.txtCashLoanDetails.TabIndex = 252
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label56.Location = New System.Drawing.Point(13, 234)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(99, 13)
        Me.Label56.TabIndex = 253
        Me.Label56.Text = "Cash Loan Details :"
        '
        'txtlower
        '
        Me.txtlower.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtlower.Location = New System.Drawing.Point(553, 205)
        Me.txtlower.Name = "txtlower"
        Me.txtlower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlower.Size = New System.Drawing.Size(415, 20)
        Me.txtlower.TabIndex = 250
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label53.Location = New System.Drawing.Point(505, 208)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(42, 13)
        Me.Label53.TabIndex = 251
        Me.Label53.Text = "Lower :"
        '
        'txtCapital
        '
        Me.txtCapital.Location = New System.Drawing.Point(358, 205)
        Me.txtCapital.Name = "txtCapital"
        Me.txtCapital.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCapital.Size = New System.Drawing.Size(139, 20)
        Me.txtCapital.TabIndex = 248
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label52.Location = New System.Drawing.Point(306, 208)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 249
        Me.Label52.Text = "Capital :"
        '
        'txtdateOfRepayment
        '
        Me.txtdateOfRepayment.Location = New System.Drawing.Point(114, 205)
        Me.txtdateOfRepayment.Name = "txtdateOfRepayment"
        Me.txtdateOfRepayment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdateOfRepayment.Size = New System.Drawing.Size(138, 20)
        Me.txtdateOfRepayment.TabIndex = 246
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label46.Location = New System.Drawing.Point(12, 208)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 13)
        Me.Label46.TabIndex = 247
        Me.Label46.Text = "Date of repayment :"
        '
        'cbocurrency
        '
        Me.cbocurrency.FormattingEnabled = True
        Me.cbocurrency.Items.AddRange(New Object() {"VND", "USD"})
        Me.cbocurrency.Location = New System.Drawing.Point(553, 178)
        Me.cbocurrency.Name = "cbocurrency"
        Me.cbocurrency.Size = New System.Drawing.Size(76, 21)
        Me.cbocurrency.TabIndex = 245
        Me.cbocurrency.Text = "VND"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label45.Location = New System.Drawing.Point(518, 182)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 13)
        Me.Label45.TabIndex = 244
        Me.Label45.Text = "Cur :"
        '
        'txtDateOfLoan
        '
        Me.txtDateOfLoan.Location = New System.Drawing.Point(358, 179)
        Me.txtDateOfLoan.Name = "txtDateOfLoan"
        Me.txtDateOfLoan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateOfLoan.Size = New System.Drawing.Size(139, 20)
        Me.txtDateOfLoan.TabIndex = 241
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label44.Location = New System.Drawing.Point(277, 182)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 13)
        Me.Label44.TabIndex = 242
        Me.Label44.Text = "Date of Loan :"
        '
        'txtPurposes
        '
        Me.txtPurposes.Location = New System.Drawing.Point(114, 179)
        Me.txtPurposes.Name = "txtPurposes"
        Me.txtPurposes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPurposes.Size = New System.Drawing.Size(138, 20)
        Me.txtPurposes.TabIndex = 239
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label43.Location = New System.Drawing.Point(12, 182)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 13)
        Me.Label43.TabIndex = 240
        Me.Label43.Text = "Purposes :"
        '
        'dgdcashloan
        '
        Me.dgdcashloan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdcashloan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdcashloan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.dgdcashloan.ContextMenuStrip = Me.ContextMenuStrip7
        Me.dgdcashloan.Location = New System.Drawing.Point(7, 8)
        Me.dgdcashloan.Name = "dgdcashloan"
        Me.dgdcashloan.Size = New System.Drawing.Size(961, 155)
        Me.dgdcashloan.TabIndex = 0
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
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem4, Me.EditToolStripMenuItem6, Me.DeleteToolStripMenuItem5, Me.ExportExcelToolStripMenuItem})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip7"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(140, 92)
        '
        'AddToolStripMenuItem4
        '
        Me.AddToolStripMenuItem4.Name = "AddToolStripMenuItem4"
        Me.AddToolStripMenuItem4.Size = New System.Drawing.Size(139, 22)
        Me.AddToolStripMenuItem4.Text = "Add"
        '
        'EditToolStripMenuItem6
        '
        Me.EditToolStripMenuItem6.Name = "EditToolStripMenuItem6"
        Me.EditToolStripMenuItem6.Size = New System.Drawing.Size(139, 22)
        Me.EditToolStripMenuItem6.Text = "Edit"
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
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Red
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(839, 179)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(59, 23)
        Me.Button14.TabIndex = 348
        Me.Button14.Text = "Exit"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "jpg"
        Me.OpenFileDialog1.Filter = " Image (.jpg)|*.jpg"
        Me.OpenFileDialog1.FileName = "*.jpg"
        '
        'frmInbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 616)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.chkair)
        Me.Controls.Add(Me.chkconsol)
        Me.Controls.Add(Me.chklcl)
        Me.Controls.Add(Me.chkfcl)
        Me.Controls.Add(Me.txtMBL)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtHBL)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdOKAll)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInbound"
        Me.Text = "Inbound"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.dgdHBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.dgdContainers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.PICHinh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdHinh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.dgdThemhinh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Containers.ResumeLayout(False)
        Me.Containers.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgdtheodoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.dgdcashloan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

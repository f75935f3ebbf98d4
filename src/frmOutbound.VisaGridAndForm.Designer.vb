Partial Class frmOutbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutbound))
        Me.txtVisa_Cogiatritungay.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_Cogiatritungay.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label17.Location = New System.Drawing.Point(396, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Có giá trị từ ngày (Valid from):"
        '
        'txtVisa_Kyhieu
        '
        Me.txtVisa_Kyhieu.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_Kyhieu.Location = New System.Drawing.Point(293, 12)
        Me.txtVisa_Kyhieu.Name = "txtVisa_Kyhieu"
        Me.txtVisa_Kyhieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_Kyhieu.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_Kyhieu.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label16.Location = New System.Drawing.Point(197, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Ký hiệu (Category):"
        '
        'txtVisa_So
        '
        Me.txtVisa_So.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtVisa_So.Location = New System.Drawing.Point(91, 11)
        Me.txtVisa_So.Name = "txtVisa_So"
        Me.txtVisa_So.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisa_So.Size = New System.Drawing.Size(98, 20)
        Me.txtVisa_So.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label15.Location = New System.Drawing.Point(40, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Số (No.):"
        '
        'txtghichucv
        '
        Me.txtghichucv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtghichucv.Location = New System.Drawing.Point(719, 283)
        Me.txtghichucv.Multiline = True
        Me.txtghichucv.Name = "txtghichucv"
        Me.txtghichucv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtghichucv.Size = New System.Drawing.Size(259, 41)
        Me.txtghichucv.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Location = New System.Drawing.Point(667, 287)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 556
        Me.Label14.Text = "Ghi chú :"
        '
        'txttinhtrang
        '
        Me.txttinhtrang.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttinhtrang.Location = New System.Drawing.Point(920, 248)
        Me.txttinhtrang.Name = "txttinhtrang"
        Me.txttinhtrang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttinhtrang.Size = New System.Drawing.Size(58, 20)
        Me.txttinhtrang.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Location = New System.Drawing.Point(917, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 554
        Me.Label13.Text = "Tình trạng :"
        '
        'txtdakiemtra
        '
        Me.txtdakiemtra.Location = New System.Drawing.Point(816, 248)
        Me.txtdakiemtra.Name = "txtdakiemtra"
        Me.txtdakiemtra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdakiemtra.Size = New System.Drawing.Size(98, 20)
        Me.txtdakiemtra.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.Location = New System.Drawing.Point(812, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 13)
        Me.Label12.TabIndex = 552
        Me.Label12.Text = "Đã kiểm tra :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.Location = New System.Drawing.Point(108, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 548
        Me.Label10.Text = "Ngày CV :"
        '
        'txtsocv
        '
        Me.txtsocv.Location = New System.Drawing.Point(7, 26)
        Me.txtsocv.Name = "txtsocv"
        Me.txtsocv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsocv.Size = New System.Drawing.Size(98, 20)
        Me.txtsocv.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(4, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 546
        Me.Label7.Text = "Số CV :"
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.personID, Me.visaID, Me.serviceClientID_visa, Me.clientiD_visa, Me.socv, Me.ngaycongvan, Me.tenkhachhang, Me.congty, Me.dakiemtra, Me.tinhtrang, Me.ghichu_visa})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip10
        Me.DataGridView1.Location = New System.Drawing.Point(379, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(599, 223)
        Me.DataGridView1.TabIndex = 1000
        '
        'personID
        '
        Me.personID.DataPropertyName = "personID"
        Me.personID.HeaderText = "personID"
        Me.personID.Name = "personID"
        Me.personID.Visible = False
        '
        'visaID
        '
        Me.visaID.DataPropertyName = "visaID"
        Me.visaID.HeaderText = "visaID"
        Me.visaID.Name = "visaID"
        Me.visaID.Visible = False
        '
        'serviceClientID_visa
        '
        Me.serviceClientID_visa.DataPropertyName = "serviceClientID"
        Me.serviceClientID_visa.HeaderText = "serviceClientID"
        Me.serviceClientID_visa.Name = "serviceClientID_visa"
        Me.serviceClientID_visa.Visible = False
        '
        'clientiD_visa
        '
        Me.clientiD_visa.DataPropertyName = "clientiD"
        Me.clientiD_visa.HeaderText = "ClientID"
        Me.clientiD_visa.Name = "clientiD_visa"
        Me.clientiD_visa.Visible = False
        '
        'socv
        '
        Me.socv.DataPropertyName = "socv"
        Me.socv.HeaderText = "Số công văn"
        Me.socv.Name = "socv"
        '
        'ngaycongvan
        '
        Me.ngaycongvan.DataPropertyName = "ngaycv"
        Me.ngaycongvan.HeaderText = "Ngày CV"
        Me.ngaycongvan.Name = "ngaycongvan"
        '
        'tenkhachhang
        '
        Me.tenkhachhang.DataPropertyName = "hovaten"
        Me.tenkhachhang.HeaderText = "Tên khách hàng"
        Me.tenkhachhang.Name = "tenkhachhang"
        '
        'congty
        '
        Me.congty.DataPropertyName = "company"
        Me.congty.HeaderText = "Công ty"
        Me.congty.Name = "congty"
        '
        'dakiemtra
        '
        Me.dakiemtra.DataPropertyName = "dakiemtra"
        Me.dakiemtra.HeaderText = "Đã kiểm tra"
        Me.dakiemtra.Name = "dakiemtra"
        '
        'tinhtrang
        '
        Me.tinhtrang.DataPropertyName = "tinhtrang"
        Me.tinhtrang.HeaderText = "Tình trạng"
        Me.tinhtrang.Name = "tinhtrang"
        '
        'ghichu_visa
        '
        Me.ghichu_visa.DataPropertyName = "ghichucv"
        Me.ghichu_visa.HeaderText = "Ghi chú"
        Me.ghichu_visa.Name = "ghichu_visa"
        '
        'ContextMenuStrip10
        '
        Me.ContextMenuStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem6, Me.EditToolStripMenuItem8, Me.DeleteToolStripMenuItem6, Me.PrintFormGiaHạnToolStripMenuItem, Me.PrintFormCôngVănToolStripMenuItem, Me.ExportXMLFileToolStripMenuItem})
        Me.ContextMenuStrip10.Name = "ContextMenuStrip10"
        Me.ContextMenuStrip10.Size = New System.Drawing.Size(193, 136)
        '
        'AddToolStripMenuItem6
        '
        Me.AddToolStripMenuItem6.Name = "AddToolStripMenuItem6"
        Me.AddToolStripMenuItem6.Size = New System.Drawing.Size(192, 22)
        Me.AddToolStripMenuItem6.Text = "Add"
        '
        'EditToolStripMenuItem8
        '
        Me.EditToolStripMenuItem8.Name = "EditToolStripMenuItem8"
        Me.EditToolStripMenuItem8.Size = New System.Drawing.Size(192, 22)
        Me.EditToolStripMenuItem8.Text = "Edit"
        '
        'DeleteToolStripMenuItem6
        '
        Me.DeleteToolStripMenuItem6.Name = "DeleteToolStripMenuItem6"
        Me.DeleteToolStripMenuItem6.Size = New System.Drawing.Size(192, 22)
        Me.DeleteToolStripMenuItem6.Text = "Delete"
        '
        'PrintFormGiaHạnToolStripMenuItem
        '
        Me.PrintFormGiaHạnToolStripMenuItem.Name = "PrintFormGiaHạnToolStripMenuItem"
        Me.PrintFormGiaHạnToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PrintFormGiaHạnToolStripMenuItem.Text = "Print (Form) Gia hạn"
        '
        'PrintFormCôngVănToolStripMenuItem
        '
        Me.PrintFormCôngVănToolStripMenuItem.Name = "PrintFormCôngVănToolStripMenuItem"
        Me.PrintFormCôngVănToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PrintFormCôngVănToolStripMenuItem.Text = "Print (Form) Công văn"
        '
        'ExportXMLFileToolStripMenuItem
        '
        Me.ExportXMLFileToolStripMenuItem.Name = "ExportXMLFileToolStripMenuItem"
        Me.ExportXMLFileToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ExportXMLFileToolStripMenuItem.Text = "Export XML file"
        '
        'frmOutbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 610)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.dgdHBL)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOutbound"
        Me.Text = "Service_Client"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dgdHBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.ContextMenuStrip7.ResumeLayout(False)
        Me.ContextMenuStrip9.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.dgdcashloan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgdtheodoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        CType(Me.dgdCreditGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.dgddebitGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.PICHinh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdHinh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.view.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.dgdThemhinh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabvisa.ResumeLayout(False)
        Me.tabvisa.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

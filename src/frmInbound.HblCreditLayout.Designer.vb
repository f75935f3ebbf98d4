Partial Class frmInbound
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'HBL
        '
        Me.HBL.HeaderText = "HBL"
        Me.HBL.Name = "HBL"
        '
        'Shipper
        '
        Me.Shipper.DataPropertyName = "Shipper"
        Me.Shipper.HeaderText = "Shipper"
        Me.Shipper.Name = "Shipper"
        '
        'Consignee
        '
        Me.Consignee.DataPropertyName = "Consignee"
        Me.Consignee.HeaderText = "Consignee"
        Me.Consignee.Name = "Consignee"
        '
        'Notify
        '
        Me.Notify.DataPropertyName = "Notify"
        Me.Notify.HeaderText = "Notify"
        Me.Notify.Name = "Notify"
        '
        'NoDebit
        '
        Me.NoDebit.DataPropertyName = "nodebit"
        Me.NoDebit.HeaderText = "No. Debit"
        Me.NoDebit.Name = "NoDebit"
        '
        'NoCredit
        '
        Me.NoCredit.DataPropertyName = "nocredit"
        Me.NoCredit.HeaderText = "No. Credit"
        Me.NoCredit.Name = "NoCredit"
        '
        'continued
        '
        Me.continued.DataPropertyName = "Continued"
        Me.continued.HeaderText = "Continued"
        Me.continued.Name = "continued"
        Me.continued.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.continued.Visible = False
        '
        'editable
        '
        Me.editable.DataPropertyName = "Editable"
        Me.editable.HeaderText = "Editable"
        Me.editable.Name = "editable"
        Me.editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.editable.Visible = False
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.ToolTipText = "Allow Permisson"
        Me.Approve.Width = 60
        '
        'UserUpdate
        '
        Me.UserUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserUpdate.DataPropertyName = "UserUpdate"
        Me.UserUpdate.HeaderText = "User Update"
        Me.UserUpdate.Name = "UserUpdate"
        Me.UserUpdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UserUpdate.ToolTipText = "User Update"
        Me.UserUpdate.Width = 76
        '
        'DateUpdate
        '
        Me.DateUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DateUpdate.DataPropertyName = "Dateupdate"
        Me.DateUpdate.HeaderText = "Date Update"
        Me.DateUpdate.Name = "DateUpdate"
        Me.DateUpdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DateUpdate.ToolTipText = "Update Time"
        Me.DateUpdate.Width = 77
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.EditToolStripMenuItem5, Me.DeleteToolStripMenuItem, Me.CopyFromToolStripMenuItem, Me.ExportXlsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ExportEDIToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 158)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EditToolStripMenuItem.Text = "View"
        '
        'EditToolStripMenuItem5
        '
        Me.EditToolStripMenuItem5.Name = "EditToolStripMenuItem5"
        Me.EditToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.EditToolStripMenuItem5.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'CopyFromToolStripMenuItem
        '
        Me.CopyFromToolStripMenuItem.Name = "CopyFromToolStripMenuItem"
        Me.CopyFromToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CopyFromToolStripMenuItem.Text = "Copy from ..."
        '
        'ExportXlsToolStripMenuItem
        '
        Me.ExportXlsToolStripMenuItem.Name = "ExportXlsToolStripMenuItem"
        Me.ExportXlsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportXlsToolStripMenuItem.Text = "Export xls..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArriToolStripMenuItem, Me.DOToolStripMenuItem, Me.DebitToolStripMenuItem, Me.CreditToolStripMenuItem, Me.CấnTrừDeCreToolStripMenuItem, Me.EManifestToolStripMenuItem, Me.CoverSheetToolStripMenuItem, Me.JobProfitToolStripMenuItem, Me.ArrivalDOToolStripMenuItem, Me.FormLableInBoundToolStripMenuItem, Me.ReportDEMDETToolStripMenuItem, Me.DischargedListToolStripMenuItem, Me.HistoryToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ArriToolStripMenuItem
        '
        Me.ArriToolStripMenuItem.Name = "ArriToolStripMenuItem"
        Me.ArriToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ArriToolStripMenuItem.Text = "Arrival"
        '
        'DOToolStripMenuItem
        '
        Me.DOToolStripMenuItem.Name = "DOToolStripMenuItem"
        Me.DOToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DOToolStripMenuItem.Text = "D/O"
        '
        'DebitToolStripMenuItem
        '
        Me.DebitToolStripMenuItem.Name = "DebitToolStripMenuItem"
        Me.DebitToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DebitToolStripMenuItem.Text = "Debit"
        '
        'CreditToolStripMenuItem
        '
        Me.CreditToolStripMenuItem.Name = "CreditToolStripMenuItem"
        Me.CreditToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.CreditToolStripMenuItem.Text = "Credit"
        '
        'CấnTrừDeCreToolStripMenuItem
        '
        Me.CấnTrừDeCreToolStripMenuItem.Name = "CấnTrừDeCreToolStripMenuItem"
        Me.CấnTrừDeCreToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.CấnTrừDeCreToolStripMenuItem.Text = "Cấn trừ De/Cre"
        '
        'EManifestToolStripMenuItem
        '
        Me.EManifestToolStripMenuItem.Name = "EManifestToolStripMenuItem"
        Me.EManifestToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.EManifestToolStripMenuItem.Text = "E-Manifest"
        '
        'CoverSheetToolStripMenuItem
        '
        Me.CoverSheetToolStripMenuItem.Name = "CoverSheetToolStripMenuItem"
        Me.CoverSheetToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.CoverSheetToolStripMenuItem.Text = "Cover sheet"
        '
        'JobProfitToolStripMenuItem
        '
        Me.JobProfitToolStripMenuItem.Name = "JobProfitToolStripMenuItem"
        Me.JobProfitToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.JobProfitToolStripMenuItem.Text = "Job profit"
        '
        'ArrivalDOToolStripMenuItem
        '
        Me.ArrivalDOToolStripMenuItem.Name = "ArrivalDOToolStripMenuItem"
        Me.ArrivalDOToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ArrivalDOToolStripMenuItem.Text = "(ALVARA) Arrival Notice/D.O./Authorized"
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'FormLableInBoundToolStripMenuItem
        '
        Me.FormLableInBoundToolStripMenuItem.Name = "FormLableInBoundToolStripMenuItem"
        Me.FormLableInBoundToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.FormLableInBoundToolStripMenuItem.Text = "Form Lable InBound"
        '
        'ReportDEMDETToolStripMenuItem
        '
        Me.ReportDEMDETToolStripMenuItem.Name = "ReportDEMDETToolStripMenuItem"
        Me.ReportDEMDETToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ReportDEMDETToolStripMenuItem.Text = "Report DEM & DET"
        '
        'DischargedListToolStripMenuItem
        '
        Me.DischargedListToolStripMenuItem.Name = "DischargedListToolStripMenuItem"
        Me.DischargedListToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.DischargedListToolStripMenuItem.Text = "Discharged list"
        '
        'ExportEDIToolStripMenuItem
        '
        Me.ExportEDIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BToolStripMenuItem, Me.BToolStripMenuItem1})
        Me.ExportEDIToolStripMenuItem.Name = "ExportEDIToolStripMenuItem"
        Me.ExportEDIToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportEDIToolStripMenuItem.Text = "Import EDI 95B"
        '
        'BToolStripMenuItem
        '
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.BToolStripMenuItem.Text = "95B"
        '
        'BToolStripMenuItem1
        '
        Me.BToolStripMenuItem1.Name = "BToolStripMenuItem1"
        Me.BToolStripMenuItem1.Size = New System.Drawing.Size(93, 22)
        Me.BToolStripMenuItem1.Text = "98B"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(144, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "View HBL >"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThToolStripMenuItem, Me.XóaToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(106, 48)
        '
        'ThToolStripMenuItem
        '
        Me.ThToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ThToolStripMenuItem.Name = "ThToolStripMenuItem"
        Me.ThToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.ThToolStripMenuItem.Text = "Thêm"
        '
        'XóaToolStripMenuItem1
        '
        Me.XóaToolStripMenuItem1.ForeColor = System.Drawing.Color.Navy
        Me.XóaToolStripMenuItem1.Name = "XóaToolStripMenuItem1"
        Me.XóaToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
        Me.XóaToolStripMenuItem1.Text = "Xóa"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem1, Me.DeleteToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem1, Me.EditToolStripMenuItem2, Me.DeleteToolStripMenuItem2})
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
        'DeleteToolStripMenuItem2
        '
        Me.DeleteToolStripMenuItem2.Name = "DeleteToolStripMenuItem2"
        Me.DeleteToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem2.Text = "Delete"
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem2, Me.EditToolStripMenuItem3, Me.DeleteToolStripMenuItem3})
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
        'DeleteToolStripMenuItem3
        '
        Me.DeleteToolStripMenuItem3.Name = "DeleteToolStripMenuItem3"
        Me.DeleteToolStripMenuItem3.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem3.Text = "Delete"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(15, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "HBL :"
        '
        'txtHBL
        '
        Me.txtHBL.Location = New System.Drawing.Point(55, 182)
        Me.txtHBL.Name = "txtHBL"
        Me.txtHBL.Size = New System.Drawing.Size(176, 20)
        Me.txtHBL.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Red
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(717, 180)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(53, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Red
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(774, 180)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(59, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOKAll
        '
        Me.cmdOKAll.BackColor = System.Drawing.Color.Red
        Me.cmdOKAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKAll.ForeColor = System.Drawing.Color.White
        Me.cmdOKAll.Location = New System.Drawing.Point(774, 180)
        Me.cmdOKAll.Name = "cmdOKAll"
        Me.cmdOKAll.Size = New System.Drawing.Size(58, 23)
        Me.cmdOKAll.TabIndex = 1
        Me.cmdOKAll.Text = "OK (All)"
        Me.cmdOKAll.UseVisualStyleBackColor = False
        Me.cmdOKAll.Visible = False
        '
        'txtMBL
        '
        Me.txtMBL.Location = New System.Drawing.Point(278, 182)
        Me.txtMBL.Name = "txtMBL"
        Me.txtMBL.Size = New System.Drawing.Size(176, 20)
        Me.txtMBL.TabIndex = 235
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label67.Location = New System.Drawing.Point(238, 185)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 13)
        Me.Label67.TabIndex = 236
        Me.Label67.Text = "MBL :"
        '
        'chkair
        '
        Me.chkair.AutoSize = True
        Me.chkair.Location = New System.Drawing.Point(647, 185)
        Me.chkair.Name = "chkair"
        Me.chkair.Size = New System.Drawing.Size(37, 17)
        Me.chkair.TabIndex = 347
        Me.chkair.Text = "Air"
        Me.chkair.UseVisualStyleBackColor = True
        '
        'chkconsol
        '
        Me.chkconsol.AutoSize = True
        Me.chkconsol.Location = New System.Drawing.Point(586, 185)
        Me.chkconsol.Name = "chkconsol"
        Me.chkconsol.Size = New System.Drawing.Size(57, 17)
        Me.chkconsol.TabIndex = 346
        Me.chkconsol.Text = "Consol"
        Me.chkconsol.UseVisualStyleBackColor = True
        '
        'chklcl
        '
        Me.chklcl.AutoSize = True
        Me.chklcl.Location = New System.Drawing.Point(536, 185)
        Me.chklcl.Name = "chklcl"
        Me.chklcl.Size = New System.Drawing.Size(44, 17)
        Me.chklcl.TabIndex = 345
        Me.chklcl.Text = "LCL"
        Me.chklcl.UseVisualStyleBackColor = True
        '
        'chkfcl
        '
        Me.chkfcl.AutoSize = True
        Me.chkfcl.Checked = True
        Me.chkfcl.Location = New System.Drawing.Point(486, 185)
        Me.chkfcl.Name = "chkfcl"
        Me.chkfcl.Size = New System.Drawing.Size(44, 17)
        Me.chkfcl.TabIndex = 344
        Me.chkfcl.TabStop = True
        Me.chkfcl.Text = "FCL"
        Me.chkfcl.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Label165)
        Me.TabPage13.Controls.Add(Me.txtsumSelect1)
        Me.TabPage13.Controls.Add(Me.Button26)
        Me.TabPage13.Controls.Add(Me.Label49)
        Me.TabPage13.Controls.Add(Me.txtNoCredit)
        Me.TabPage13.Controls.Add(Me.txtpricenotaxvndcredit)
        Me.TabPage13.Controls.Add(Me.txtinvoicenocredit)
        Me.TabPage13.Controls.Add(Me.txtinvoicecredit)
        Me.TabPage13.Controls.Add(Me.txtpricetaxcredit)
        Me.TabPage13.Controls.Add(Me.txtexcredit)
        Me.TabPage13.Controls.Add(Me.txtunitpricecredit)
        Me.TabPage13.Controls.Add(Me.txtquantitycredit)
        Me.TabPage13.Controls.Add(Me.txtremarkscredit)
        Me.TabPage13.Controls.Add(Me.txtpricecredit)
        Me.TabPage13.Controls.Add(Me.txttaxcredit)
        Me.TabPage13.Controls.Add(Me.txtunitcredit)
        Me.TabPage13.Controls.Add(Me.txtpricenotaxcredit)
        Me.TabPage13.Controls.Add(Me.txtcurrcredit)
        Me.TabPage13.Controls.Add(Me.Label247)
        Me.TabPage13.Controls.Add(Me.chkpaycredit)
        Me.TabPage13.Controls.Add(Me.Label248)
        Me.TabPage13.Controls.Add(Me.cmdcancel_credit)
        Me.TabPage13.Controls.Add(Me.cmdok_credit)
        Me.TabPage13.Controls.Add(Me.cmdnguoccredit)
        Me.TabPage13.Controls.Add(Me.Label249)
        Me.TabPage13.Controls.Add(Me.Label250)
        Me.TabPage13.Controls.Add(Me.Label251)
        Me.TabPage13.Controls.Add(Me.Label252)
        Me.TabPage13.Controls.Add(Me.chkoscredit)
        Me.TabPage13.Controls.Add(Me.Label253)
        Me.TabPage13.Controls.Add(Me.Label254)
        Me.TabPage13.Controls.Add(Me.Label255)
        Me.TabPage13.Controls.Add(Me.cbocuscredit)
        Me.TabPage13.Controls.Add(Me.cboitemcredit)
        Me.TabPage13.Controls.Add(Me.Label256)
        Me.TabPage13.Controls.Add(Me.Label257)
        Me.TabPage13.Controls.Add(Me.Label258)
        Me.TabPage13.Controls.Add(Me.Label259)
        Me.TabPage13.Controls.Add(Me.Label260)
        Me.TabPage13.Controls.Add(Me.Label261)
        Me.TabPage13.Controls.Add(Me.Label262)
        Me.TabPage13.Controls.Add(Me.Label263)
        Me.TabPage13.Controls.Add(Me.dgdCreditGrid)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(988, 379)
        Me.TabPage13.TabIndex = 13
        Me.TabPage13.Text = "Credit Grid"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(280, 10)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(37, 13)
        Me.Label165.TabIndex = 581
        Me.Label165.Text = "Sum..."
        '
        'txtsumSelect1
        '
        Me.txtsumSelect1.BackColor = System.Drawing.Color.MistyRose
        Me.txtsumSelect1.Location = New System.Drawing.Point(324, 6)
        Me.txtsumSelect1.Name = "txtsumSelect1"
        Me.txtsumSelect1.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect1.TabIndex = 580
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(946, 256)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(36, 23)
        Me.Button26.TabIndex = 578
        Me.Button26.Text = "Cal."
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(18, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 13)
        Me.Label49.TabIndex = 574
        Me.Label49.Text = "No. Credit :"
        '
        'txtNoCredit
        '
        Me.txtNoCredit.BackColor = System.Drawing.Color.PowderBlue
        Me.txtNoCredit.Location = New System.Drawing.Point(83, 5)
        Me.txtNoCredit.Name = "txtNoCredit"
        Me.txtNoCredit.Size = New System.Drawing.Size(189, 20)
        Me.txtNoCredit.TabIndex = 573
        '
        'txtpricenotaxvndcredit
        '
        Me.txtpricenotaxvndcredit.Location = New System.Drawing.Point(573, 282)
        Me.txtpricenotaxvndcredit.Name = "txtpricenotaxvndcredit"
        Me.txtpricenotaxvndcredit.Size = New System.Drawing.Size(112, 20)
        Me.txtpricenotaxvndcredit.TabIndex = 9
        '
        'txtinvoicenocredit
        '
        Me.txtinvoicenocredit.Location = New System.Drawing.Point(255, 334)
        Me.txtinvoicenocredit.Name = "txtinvoicenocredit"
        Me.txtinvoicenocredit.Size = New System.Drawing.Size(183, 20)
        Me.txtinvoicenocredit.TabIndex = 16
        '
        'txtinvoicecredit
        '
        Me.txtinvoicecredit.Location = New System.Drawing.Point(89, 335)
        Me.txtinvoicecredit.Name = "txtinvoicecredit"
        Me.txtinvoicecredit.Size = New System.Drawing.Size(160, 20)
        Me.txtinvoicecredit.TabIndex = 15
        '
        'txtpricetaxcredit
        '
        Me.txtpricetaxcredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricetaxcredit.Location = New System.Drawing.Point(751, 282)
        Me.txtpricetaxcredit.Name = "txtpricetaxcredit"
        Me.txtpricetaxcredit.Size = New System.Drawing.Size(111, 20)
        Me.txtpricetaxcredit.TabIndex = 11
        '
        'txtexcredit
        '
        Me.txtexcredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtexcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexcredit.Location = New System.Drawing.Point(527, 281)
        Me.txtexcredit.Name = "txtexcredit"
        Me.txtexcredit.Size = New System.Drawing.Size(40, 20)
        Me.txtexcredit.TabIndex = 8
        Me.txtexcredit.Text = "1"
        '
        'txtunitpricecredit
        '
        Me.txtunitpricecredit.Location = New System.Drawing.Point(389, 282)
        Me.txtunitpricecredit.Name = "txtunitpricecredit"
        Me.txtunitpricecredit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricecredit.TabIndex = 5
        '
        'txtquantitycredit
        '
        Me.txtquantitycredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtquantitycredit.Location = New System.Drawing.Point(357, 282)
        Me.txtquantitycredit.Name = "txtquantitycredit"
        Me.txtquantitycredit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitycredit.TabIndex = 4
        '
        'txtremarkscredit
        '
        Me.txtremarkscredit.Location = New System.Drawing.Point(444, 334)
        Me.txtremarkscredit.Name = "txtremarkscredit"
        Me.txtremarkscredit.Size = New System.Drawing.Size(352, 20)
        Me.txtremarkscredit.TabIndex = 17
        '
        'txtpricecredit
        '
        Me.txtpricecredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricecredit.Location = New System.Drawing.Point(866, 282)
        Me.txtpricecredit.Name = "txtpricecredit"
        Me.txtpricecredit.Size = New System.Drawing.Size(119, 20)
        Me.txtpricecredit.TabIndex = 12
        '
        'txttaxcredit
        '
        Me.txttaxcredit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txttaxcredit.Location = New System.Drawing.Point(691, 282)
        Me.txttaxcredit.Name = "txttaxcredit"
        Me.txttaxcredit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxcredit.TabIndex = 10
        '
        'txtunitcredit
        '
        Me.txtunitcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitcredit.Location = New System.Drawing.Point(324, 282)
        Me.txtunitcredit.Name = "txtunitcredit"
        Me.txtunitcredit.Size = New System.Drawing.Size(32, 20)
        Me.txtunitcredit.TabIndex = 3
        '
        'txtpricenotaxcredit
        '
        Me.txtpricenotaxcredit.Location = New System.Drawing.Point(453, 282)
        Me.txtpricenotaxcredit.Name = "txtpricenotaxcredit"
        Me.txtpricenotaxcredit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxcredit.TabIndex = 6
        '
        'txtcurrcredit
        '
        Me.txtcurrcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrcredit.Location = New System.Drawing.Point(293, 282)
        Me.txtcurrcredit.Name = "txtcurrcredit"
        Me.txtcurrcredit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrcredit.TabIndex = 2
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(558, 261)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(105, 13)
        Me.Label247.TabIndex = 572
        Me.Label247.Text = "Price no Tax (VND) :"
        '
        'chkpaycredit
        '
        Me.chkpaycredit.AutoSize = True
        Me.chkpaycredit.Location = New System.Drawing.Point(60, 341)
        Me.chkpaycredit.Name = "chkpaycredit"
        Me.chkpaycredit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaycredit.TabIndex = 14
        Me.chkpaycredit.UseVisualStyleBackColor = True
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(752, 263)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(64, 13)
        Me.Label248.TabIndex = 567
        Me.Label248.Text = "Price (Tax) :"
        '
        'cmdcancel_credit
        '
        Me.cmdcancel_credit.Location = New System.Drawing.Point(813, 332)
        Me.cmdcancel_credit.Name = "cmdcancel_credit"
        Me.cmdcancel_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_credit.TabIndex = 18
        Me.cmdcancel_credit.Text = "Cancel"
        Me.cmdcancel_credit.UseVisualStyleBackColor = True
        '
        'cmdok_credit
        '
        Me.cmdok_credit.Location = New System.Drawing.Point(894, 332)
        Me.cmdok_credit.Name = "cmdok_credit"
        Me.cmdok_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_credit.TabIndex = 19
        Me.cmdok_credit.Text = "Ok"
        Me.cmdok_credit.UseVisualStyleBackColor = True
        '
        'cmdnguoccredit
        '
        Me.cmdnguoccredit.Location = New System.Drawing.Point(730, 281)
        Me.cmdnguoccredit.Name = "cmdnguoccredit"
        Me.cmdnguoccredit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguoccredit.TabIndex = 7
        Me.cmdnguoccredit.Text = "<"
        Me.cmdnguoccredit.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(528, 262)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(28, 13)
        Me.Label249.TabIndex = 562
        Me.Label249.Text = "Exc."
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(254, 318)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(51, 13)
        Me.Label250.TabIndex = 561
        Me.Label250.Text = "Inv. No. :"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(86, 319)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(85, 13)
        Me.Label251.TabIndex = 560
        Me.Label251.Text = "Date Received :"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(16, 319)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(43, 13)
        Me.Label252.TabIndex = 559
        Me.Label252.Text = "Over S."
        '
        'chkoscredit
        '
        Me.chkoscredit.AutoSize = True
        Me.chkoscredit.Location = New System.Drawing.Point(36, 341)
        Me.chkoscredit.Name = "chkoscredit"
        Me.chkoscredit.Size = New System.Drawing.Size(15, 14)
        Me.chkoscredit.TabIndex = 13
        Me.chkoscredit.UseVisualStyleBackColor = True
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(57, 319)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(28, 13)
        Me.Label253.TabIndex = 558
        Me.Label253.Text = "Pay."
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(386, 263)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(59, 13)
        Me.Label254.TabIndex = 553
        Me.Label254.Text = "Unit Price :"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(355, 263)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(26, 13)
        Me.Label255.TabIndex = 552
        Me.Label255.Text = "Qty."
        '
        'cbocuscredit
        '
        Me.cbocuscredit.DropDownWidth = 400
        Me.cbocuscredit.FormattingEnabled = True
        Me.cbocuscredit.Location = New System.Drawing.Point(16, 283)
        Me.cbocuscredit.Name = "cbocuscredit"
        Me.cbocuscredit.Size = New System.Drawing.Size(137, 21)
        Me.cbocuscredit.TabIndex = 0
        '
        'cboitemcredit
        '
        Me.cboitemcredit.DropDownWidth = 300
        Me.cboitemcredit.FormattingEnabled = True
        Me.cboitemcredit.Location = New System.Drawing.Point(157, 282)
        Me.cboitemcredit.Name = "cboitemcredit"
        Me.cboitemcredit.Size = New System.Drawing.Size(134, 21)
        Me.cboitemcredit.TabIndex = 1
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(443, 315)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(55, 13)
        Me.Label256.TabIndex = 557
        Me.Label256.Text = "Remarks :"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(867, 262)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(66, 13)
        Me.Label257.TabIndex = 556
        Me.Label257.Text = "Price (VND):"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(693, 263)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(31, 13)
        Me.Label258.TabIndex = 555
        Me.Label258.Text = "Tax :"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(450, 263)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(73, 13)
        Me.Label259.TabIndex = 554
        Me.Label259.Text = "Price no Tax :"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(321, 263)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(26, 13)
        Me.Label260.TabIndex = 551
        Me.Label260.Text = "Unit"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(294, 263)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(29, 13)
        Me.Label261.TabIndex = 550
        Me.Label261.Text = "Curr."
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(154, 263)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(35, 13)
        Me.Label262.TabIndex = 549
        Me.Label262.Text = "Items."
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(16, 263)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(28, 13)
        Me.Label263.TabIndex = 536
        Me.Label263.Text = "Cus."
        '
        'dgdCreditGrid
        '
        Me.dgdCreditGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCreditGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCreditGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.inboundfreightid_credit, Me.inboundid_credit, Me.customerid_credit, Me.company_credit, Me.itemid_credit, Me.Item_credit, Me.currency_credit, Me.containertype_credit, Me.quantity_credit, Me.unitprice_credit, Me.pricetruocthue_credit, Me.tigia_credit, Me.pricenotaxvnd_credit, Me.taxprice_credit, Me.pricethue_credit, Me.price_credit, Me.note_credit, Me.paycheck_credit, Me.Os_credit, Me.ngay_credit, Me.ngayhoadon_credit, Me.ApproveCredit, Me.userupdatecredit, Me.dateupdatecredit})
        Me.dgdCreditGrid.ContextMenuStrip = Me.ContextMenuStrip5
        Me.dgdCreditGrid.Location = New System.Drawing.Point(8, 31)
        Me.dgdCreditGrid.Name = "dgdCreditGrid"
        Me.dgdCreditGrid.Size = New System.Drawing.Size(980, 213)
        Me.dgdCreditGrid.TabIndex = 535
        '
        'inboundfreightid_credit
        '
        Me.inboundfreightid_credit.DataPropertyName = "inboundfreightid"
        Me.inboundfreightid_credit.HeaderText = "inboundfreightid"
        Me.inboundfreightid_credit.Name = "inboundfreightid_credit"
        Me.inboundfreightid_credit.Visible = False
        '
        'inboundid_credit
        '
        Me.inboundid_credit.DataPropertyName = "inboundid"
        Me.inboundid_credit.HeaderText = "inboundid"
        Me.inboundid_credit.Name = "inboundid_credit"
        Me.inboundid_credit.Visible = False
        '
        'customerid_credit
        '
        Me.customerid_credit.DataPropertyName = "customerid"
        Me.customerid_credit.HeaderText = "customerid"
        Me.customerid_credit.Name = "customerid_credit"
        Me.customerid_credit.Visible = False
        '
        'company_credit
        '
        Me.company_credit.DataPropertyName = "company"
        Me.company_credit.HeaderText = "Company"
        Me.company_credit.Name = "company_credit"
        '
        'itemid_credit
        '
        Me.itemid_credit.DataPropertyName = "itemid"
        Me.itemid_credit.HeaderText = "itemid"
        Me.itemid_credit.Name = "itemid_credit"
        Me.itemid_credit.Visible = False
        '
        'Item_credit
        '
        Me.Item_credit.DataPropertyName = "Item"
        Me.Item_credit.HeaderText = "Item"
        Me.Item_credit.Name = "Item_credit"
        '
        'currency_credit
        '
        Me.currency_credit.DataPropertyName = "currency"
        Me.currency_credit.HeaderText = "Currency"
        Me.currency_credit.Name = "currency_credit"
        '
        'containertype_credit
        '
        Me.containertype_credit.DataPropertyName = "containertype"
        Me.containertype_credit.HeaderText = "Container Type"
        Me.containertype_credit.Name = "containertype_credit"
        '
        'quantity_credit
        '
        Me.quantity_credit.DataPropertyName = "quantity"
        Me.quantity_credit.HeaderText = "Quantity"
        Me.quantity_credit.Name = "quantity_credit"
        '
        'unitprice_credit
        '
        Me.unitprice_credit.DataPropertyName = "unitprice"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.unitprice_credit.DefaultCellStyle = DataGridViewCellStyle1
        Me.unitprice_credit.HeaderText = "Unit price"
        Me.unitprice_credit.Name = "unitprice_credit"
        '
        'pricetruocthue_credit
        '
        Me.pricetruocthue_credit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.pricetruocthue_credit.DefaultCellStyle = DataGridViewCellStyle2
        Me.pricetruocthue_credit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_credit.Name = "pricetruocthue_credit"
        '
        'tigia_credit
        '
        Me.tigia_credit.DataPropertyName = "tigia"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.tigia_credit.DefaultCellStyle = DataGridViewCellStyle3
        Me.tigia_credit.HeaderText = "Ex."
        Me.tigia_credit.Name = "tigia_credit"
        '
        'pricenotaxvnd_credit
        '
        Me.pricenotaxvnd_credit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.pricenotaxvnd_credit.DefaultCellStyle = DataGridViewCellStyle4
        Me.pricenotaxvnd_credit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_credit.Name = "pricenotaxvnd_credit"
        '
        'taxprice_credit
        '
        Me.taxprice_credit.DataPropertyName = "taxprice"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.taxprice_credit.DefaultCellStyle = DataGridViewCellStyle5
        Me.taxprice_credit.HeaderText = "Tax"
        Me.taxprice_credit.Name = "taxprice_credit"
        '
        'pricethue_credit
        '
        Me.pricethue_credit.DataPropertyName = "pricethue"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.pricethue_credit.DefaultCellStyle = DataGridViewCellStyle6
        Me.pricethue_credit.HeaderText = "Price (Tax)"
        Me.pricethue_credit.Name = "pricethue_credit"
        '
        'price_credit
        '
        Me.price_credit.DataPropertyName = "price"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.price_credit.DefaultCellStyle = DataGridViewCellStyle7
        Me.price_credit.HeaderText = "Price"
        Me.price_credit.Name = "price_credit"
        '
        'note_credit
        '
        Me.note_credit.DataPropertyName = "note"
        Me.note_credit.HeaderText = "Note"
        Me.note_credit.Name = "note_credit"
        '
        'paycheck_credit
        '
        Me.paycheck_credit.DataPropertyName = "paycheck"
        Me.paycheck_credit.HeaderText = "Pay"
        Me.paycheck_credit.Name = "paycheck_credit"
        '
        'Os_credit
        '
        Me.Os_credit.DataPropertyName = "os"
        Me.Os_credit.HeaderText = "OS"
        Me.Os_credit.Name = "Os_credit"
        '
        'ngay_credit
        '
        Me.ngay_credit.DataPropertyName = "ngay"
        Me.ngay_credit.HeaderText = "Date"
        Me.ngay_credit.Name = "ngay_credit"
        '
        'ngayhoadon_credit
        '
        Me.ngayhoadon_credit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_credit.HeaderText = "Invoice"
        Me.ngayhoadon_credit.Name = "ngayhoadon_credit"
        '
        'ApproveCredit
        '
        Me.ApproveCredit.DataPropertyName = "approve"
        Me.ApproveCredit.HeaderText = "Approve"
        Me.ApproveCredit.Name = "ApproveCredit"
        '
        'userupdatecredit
        '
        Me.userupdatecredit.DataPropertyName = "userupdate"
        Me.userupdatecredit.HeaderText = "User update"
        Me.userupdatecredit.Name = "userupdatecredit"
        '
        'dateupdatecredit
        '
        Me.dateupdatecredit.DataPropertyName = "dateupdate"
        Me.dateupdatecredit.HeaderText = "Date Update"
        Me.dateupdatecredit.Name = "dateupdatecredit"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label169)
        Me.TabPage12.Controls.Add(Me.txtsumSelect)
        Me.TabPage12.Controls.Add(Me.Label42)
        Me.TabPage12.Controls.Add(Me.cboquotationNo)
        Me.TabPage12.Controls.Add(Me.Button19)
        Me.TabPage12.Controls.Add(Me.chkshowArrival)
        Me.TabPage12.Controls.Add(Me.Label40)
        Me.TabPage12.Controls.Add(Me.Label48)
        Me.TabPage12.Controls.Add(Me.txtNoDebit)
        Me.TabPage12.Controls.Add(Me.txtpricenotaxvnddebit)
        Me.TabPage12.Controls.Add(Me.txtinvoicenodebit)
        Me.TabPage12.Controls.Add(Me.txtinvoicedebit)
        Me.TabPage12.Controls.Add(Me.txtpricetaxdebit)
        Me.TabPage12.Controls.Add(Me.txtexdebit)
        Me.TabPage12.Controls.Add(Me.txtunitpricedebit)
        Me.TabPage12.Controls.Add(Me.txtquantitydebit)
        Me.TabPage12.Controls.Add(Me.txtremarksdebit)
        Me.TabPage12.Controls.Add(Me.txtpricedebit)
        Me.TabPage12.Controls.Add(Me.txttaxdebit)
        Me.TabPage12.Controls.Add(Me.txtunitdebit)
        Me.TabPage12.Controls.Add(Me.txtpricenotaxdebit)
        Me.TabPage12.Controls.Add(Me.txtcurrdebit)
        Me.TabPage12.Controls.Add(Me.Label246)
        Me.TabPage12.Controls.Add(Me.chkpaydebit)
        Me.TabPage12.Controls.Add(Me.Label245)
        Me.TabPage12.Controls.Add(Me.cmdcancel_debit)
        Me.TabPage12.Controls.Add(Me.cmdok_debit)
        Me.TabPage12.Controls.Add(Me.cmdnguocdebit)
        Me.TabPage12.Controls.Add(Me.Label230)
        Me.TabPage12.Controls.Add(Me.Label231)
        Me.TabPage12.Controls.Add(Me.Label232)
        Me.TabPage12.Controls.Add(Me.Label233)
        Me.TabPage12.Controls.Add(Me.chkosdebit)
        Me.TabPage12.Controls.Add(Me.Label234)
        Me.TabPage12.Controls.Add(Me.Label235)
        Me.TabPage12.Controls.Add(Me.Label236)
        Me.TabPage12.Controls.Add(Me.cbocusdebit)
        Me.TabPage12.Controls.Add(Me.cboitemdebit)
        Me.TabPage12.Controls.Add(Me.Label237)
        Me.TabPage12.Controls.Add(Me.Label238)
        Me.TabPage12.Controls.Add(Me.Label239)
        Me.TabPage12.Controls.Add(Me.Label240)
        Me.TabPage12.Controls.Add(Me.Label241)
        Me.TabPage12.Controls.Add(Me.Label242)
        Me.TabPage12.Controls.Add(Me.Label243)
        Me.TabPage12.Controls.Add(Me.Label244)
        Me.TabPage12.Controls.Add(Me.dgddebitGrid)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(988, 379)
        Me.TabPage12.TabIndex = 12
        Me.TabPage12.Text = "Debit Grid"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(651, 17)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(37, 13)
        Me.Label169.TabIndex = 582
        Me.Label169.Text = "Sum..."
        '
        'txtsumSelect
        '
        Me.txtsumSelect.BackColor = System.Drawing.Color.Khaki
        Me.txtsumSelect.Location = New System.Drawing.Point(690, 14)
        Me.txtsumSelect.Name = "txtsumSelect"
        Me.txtsumSelect.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect.TabIndex = 581
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(279, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(98, 13)
        Me.Label42.TabIndex = 506
        Me.Label42.Text = "Quotation (SI) No. :"
        '
        'cboquotationNo
        '
        Me.cboquotationNo.DropDownWidth = 300
        Me.cboquotationNo.FormattingEnabled = True
        Me.cboquotationNo.Location = New System.Drawing.Point(381, 14)
        Me.cboquotationNo.Name = "cboquotationNo"
        Me.cboquotationNo.Size = New System.Drawing.Size(151, 21)
        Me.cboquotationNo.TabIndex = 505
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(539, 12)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(88, 23)
        Me.Button19.TabIndex = 504
        Me.Button19.Text = "get (Quotation)"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'chkshowArrival
        '
        Me.chkshowArrival.AutoSize = True
        Me.chkshowArrival.Location = New System.Drawing.Point(94, 335)
        Me.chkshowArrival.Name = "chkshowArrival"
        Me.chkshowArrival.Size = New System.Drawing.Size(15, 14)
        Me.chkshowArrival.TabIndex = 499
        Me.chkshowArrival.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(91, 313)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(50, 13)
        Me.Label40.TabIndex = 500
        Me.Label40.Text = "Show Ar."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(3, 17)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 13)
        Me.Label48.TabIndex = 498
        Me.Label48.Text = "No. Debit :"
        '
        'txtNoDebit
        '
        Me.txtNoDebit.BackColor = System.Drawing.Color.PowderBlue
        Me.txtNoDebit.Location = New System.Drawing.Point(68, 14)
        Me.txtNoDebit.Name = "txtNoDebit"
        Me.txtNoDebit.Size = New System.Drawing.Size(189, 20)
        Me.txtNoDebit.TabIndex = 497
        '
        'txtpricenotaxvnddebit
        '
        Me.txtpricenotaxvnddebit.Location = New System.Drawing.Point(572, 279)
        Me.txtpricenotaxvnddebit.Name = "txtpricenotaxvnddebit"
        Me.txtpricenotaxvnddebit.Size = New System.Drawing.Size(112, 20)
        Me.txtpricenotaxvnddebit.TabIndex = 9
        '
        'txtinvoicenodebit
        '
        Me.txtinvoicenodebit.Location = New System.Drawing.Point(289, 329)
        Me.txtinvoicenodebit.Name = "txtinvoicenodebit"
        Me.txtinvoicenodebit.Size = New System.Drawing.Size(201, 20)
        Me.txtinvoicenodebit.TabIndex = 17
        '
        'txtinvoicedebit
        '
        Me.txtinvoicedebit.Location = New System.Drawing.Point(141, 328)
        Me.txtinvoicedebit.Name = "txtinvoicedebit"
        Me.txtinvoicedebit.Size = New System.Drawing.Size(142, 20)
        Me.txtinvoicedebit.TabIndex = 15
        '
        'txtpricetaxdebit
        '
        Me.txtpricetaxdebit.Location = New System.Drawing.Point(729, 279)
        Me.txtpricetaxdebit.Name = "txtpricetaxdebit"
        Me.txtpricetaxdebit.Size = New System.Drawing.Size(109, 20)
        Me.txtpricetaxdebit.TabIndex = 11
        '
        'txtexdebit
        '
        Me.txtexdebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtexdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexdebit.Location = New System.Drawing.Point(526, 278)
        Me.txtexdebit.Name = "txtexdebit"
        Me.txtexdebit.Size = New System.Drawing.Size(40, 20)
        Me.txtexdebit.TabIndex = 8
        Me.txtexdebit.Text = "1"
        '
        'txtunitpricedebit
        '
        Me.txtunitpricedebit.Location = New System.Drawing.Point(389, 279)
        Me.txtunitpricedebit.Name = "txtunitpricedebit"
        Me.txtunitpricedebit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricedebit.TabIndex = 5
        '
        'txtquantitydebit
        '
        Me.txtquantitydebit.Location = New System.Drawing.Point(357, 279)
        Me.txtquantitydebit.Name = "txtquantitydebit"
        Me.txtquantitydebit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitydebit.TabIndex = 4
        '
        'txtremarksdebit
        '
        Me.txtremarksdebit.Location = New System.Drawing.Point(494, 329)
        Me.txtremarksdebit.Name = "txtremarksdebit"
        Me.txtremarksdebit.Size = New System.Drawing.Size(320, 20)
        Me.txtremarksdebit.TabIndex = 18
        '
        'txtpricedebit
        '
        Me.txtpricedebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricedebit.Location = New System.Drawing.Point(864, 280)
        Me.txtpricedebit.Name = "txtpricedebit"
        Me.txtpricedebit.Size = New System.Drawing.Size(118, 20)
        Me.txtpricedebit.TabIndex = 12
        '
        'txttaxdebit
        '
        Me.txttaxdebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txttaxdebit.Location = New System.Drawing.Point(690, 279)
        Me.txttaxdebit.Name = "txttaxdebit"
        Me.txttaxdebit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxdebit.TabIndex = 10
        '
        'txtunitdebit
        '
        Me.txtunitdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitdebit.Location = New System.Drawing.Point(324, 279)
        Me.txtunitdebit.Name = "txtunitdebit"
        Me.txtunitdebit.Size = New System.Drawing.Size(32, 20)
        Me.txtunitdebit.TabIndex = 3
        '
        'txtpricenotaxdebit
        '
        Me.txtpricenotaxdebit.Location = New System.Drawing.Point(453, 279)
        Me.txtpricenotaxdebit.Name = "txtpricenotaxdebit"
        Me.txtpricenotaxdebit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxdebit.TabIndex = 6
        '
        'txtcurrdebit
        '
        Me.txtcurrdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrdebit.Location = New System.Drawing.Point(293, 279)
        Me.txtcurrdebit.Name = "txtcurrdebit"
        Me.txtcurrdebit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrdebit.TabIndex = 2
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(559, 258)
        Me.Label246.Name = "Label246"
    End Sub

End Class

Partial Class frmCongno
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label39.Size = New System.Drawing.Size(46, 13)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "Số tiền :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(241, 43)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 13)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Loại tiền :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(346, 43)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 13)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "Tỉ giá :"
        '
        'txtCSSotien
        '
        Me.txtCSSotien.Location = New System.Drawing.Point(71, 43)
        Me.txtCSSotien.Name = "txtCSSotien"
        Me.txtCSSotien.Size = New System.Drawing.Size(164, 20)
        Me.txtCSSotien.TabIndex = 39
        '
        'cmdCSCancel
        '
        Me.cmdCSCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCSCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCSCancel.Location = New System.Drawing.Point(403, 100)
        Me.cmdCSCancel.Name = "cmdCSCancel"
        Me.cmdCSCancel.Size = New System.Drawing.Size(52, 23)
        Me.cmdCSCancel.TabIndex = 47
        Me.cmdCSCancel.Text = "Cancel"
        Me.cmdCSCancel.UseVisualStyleBackColor = True
        '
        'cmdCSOK
        '
        Me.cmdCSOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCSOK.ForeColor = System.Drawing.Color.Navy
        Me.cmdCSOK.Location = New System.Drawing.Point(357, 100)
        Me.cmdCSOK.Name = "cmdCSOK"
        Me.cmdCSOK.Size = New System.Drawing.Size(40, 23)
        Me.cmdCSOK.TabIndex = 46
        Me.cmdCSOK.Text = "OK"
        Me.cmdCSOK.UseVisualStyleBackColor = True
        '
        'txtCongnoCSVND
        '
        Me.txtCongnoCSVND.ForeColor = System.Drawing.Color.Maroon
        Me.txtCongnoCSVND.Location = New System.Drawing.Point(255, 243)
        Me.txtCongnoCSVND.Name = "txtCongnoCSVND"
        Me.txtCongnoCSVND.ReadOnly = True
        Me.txtCongnoCSVND.Size = New System.Drawing.Size(220, 20)
        Me.txtCongnoCSVND.TabIndex = 74
        '
        'txtCongnoCSUSD
        '
        Me.txtCongnoCSUSD.ForeColor = System.Drawing.Color.Maroon
        Me.txtCongnoCSUSD.Location = New System.Drawing.Point(43, 243)
        Me.txtCongnoCSUSD.Name = "txtCongnoCSUSD"
        Me.txtCongnoCSUSD.ReadOnly = True
        Me.txtCongnoCSUSD.Size = New System.Drawing.Size(206, 20)
        Me.txtCongnoCSUSD.TabIndex = 73
        '
        'dgdCongnoCS
        '
        Me.dgdCongnoCS.AllowUserToAddRows = False
        Me.dgdCongnoCS.AllowUserToDeleteRows = False
        Me.dgdCongnoCS.AllowUserToResizeRows = False
        Me.dgdCongnoCS.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoCS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgdCongnoCS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCongnoCS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CongnoCommissionSaleID, Me.containeroutboundnotifyidCS, Me.CSBL_No, Me.CSSotien, Me.CSLoaitiente, Me.CSTigia, Me.CSNgay, Me.CSSohoadon, Me.CSCollect, Me.CSDathanhtoan, Me.CSNguoi, Me.CSContinued, Me.CSEditable, Me.CSApprove, Me.CSUserupdate, Me.CSUpdatetime})
        Me.dgdCongnoCS.ContextMenuStrip = Me.ctxCS
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCongnoCS.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgdCongnoCS.Location = New System.Drawing.Point(11, 6)
        Me.dgdCongnoCS.Name = "dgdCongnoCS"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoCS.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgdCongnoCS.Size = New System.Drawing.Size(464, 230)
        Me.dgdCongnoCS.TabIndex = 72
        '
        'CongnoCommissionSaleID
        '
        Me.CongnoCommissionSaleID.DataPropertyName = "CongnoCommissionSaleID"
        Me.CongnoCommissionSaleID.HeaderText = "CongnoCommissionCusID"
        Me.CongnoCommissionSaleID.Name = "CongnoCommissionSaleID"
        Me.CongnoCommissionSaleID.Visible = False
        '
        'containeroutboundnotifyidCS
        '
        Me.containeroutboundnotifyidCS.DataPropertyName = "containeroutboundnotifyid"
        Me.containeroutboundnotifyidCS.HeaderText = "containerOutBoundNoifyID"
        Me.containeroutboundnotifyidCS.Name = "containeroutboundnotifyidCS"
        Me.containeroutboundnotifyidCS.Visible = False
        '
        'CSBL_No
        '
        Me.CSBL_No.DataPropertyName = "bl_no"
        Me.CSBL_No.HeaderText = "MBL_No"
        Me.CSBL_No.Name = "CSBL_No"
        '
        'CSSotien
        '
        Me.CSSotien.DataPropertyName = "sotien"
        Me.CSSotien.HeaderText = "Số tiền"
        Me.CSSotien.Name = "CSSotien"
        '
        'CSLoaitiente
        '
        Me.CSLoaitiente.DataPropertyName = "loaitiente"
        Me.CSLoaitiente.HeaderText = "Loại tiền tệ"
        Me.CSLoaitiente.Name = "CSLoaitiente"
        '
        'CSTigia
        '
        Me.CSTigia.DataPropertyName = "tigia"
        Me.CSTigia.HeaderText = "Tỉ giá"
        Me.CSTigia.Name = "CSTigia"
        '
        'CSNgay
        '
        Me.CSNgay.DataPropertyName = "ngay"
        Me.CSNgay.HeaderText = "Ngay "
        Me.CSNgay.Name = "CSNgay"
        '
        'CSSohoadon
        '
        Me.CSSohoadon.DataPropertyName = "sohoadon"
        Me.CSSohoadon.HeaderText = "Số Hóa đơn"
        Me.CSSohoadon.Name = "CSSohoadon"
        '
        'CSCollect
        '
        Me.CSCollect.DataPropertyName = "Collect"
        Me.CSCollect.HeaderText = "Collect"
        Me.CSCollect.Name = "CSCollect"
        '
        'CSDathanhtoan
        '
        Me.CSDathanhtoan.DataPropertyName = "dathanhtoan"
        Me.CSDathanhtoan.HeaderText = "Đã thanh toán"
        Me.CSDathanhtoan.Name = "CSDathanhtoan"
        '
        'CSNguoi
        '
        Me.CSNguoi.DataPropertyName = "nguoi"
        Me.CSNguoi.HeaderText = "Người thanh toán"
        Me.CSNguoi.Name = "CSNguoi"
        '
        'CSContinued
        '
        Me.CSContinued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CSContinued.DataPropertyName = "Continued"
        Me.CSContinued.HeaderText = "Continued"
        Me.CSContinued.Name = "CSContinued"
        Me.CSContinued.Width = 88
        '
        'CSEditable
        '
        Me.CSEditable.DataPropertyName = "Editable"
        Me.CSEditable.HeaderText = "Editable"
        Me.CSEditable.Name = "CSEditable"
        Me.CSEditable.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CSEditable.Visible = False
        Me.CSEditable.Width = 59
        '
        'CSApprove
        '
        Me.CSApprove.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CSApprove.DataPropertyName = "Approve"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.NullValue = False
        Me.CSApprove.DefaultCellStyle = DataGridViewCellStyle17
        Me.CSApprove.HeaderText = "Approve"
        Me.CSApprove.Name = "CSApprove"
        Me.CSApprove.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CSApprove.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CSApprove.ToolTipText = "Duyệt"
        Me.CSApprove.Visible = False
        '
        'CSUserupdate
        '
        Me.CSUserupdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CSUserupdate.DataPropertyName = "Userupdate"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        Me.CSUserupdate.DefaultCellStyle = DataGridViewCellStyle18
        Me.CSUserupdate.HeaderText = "User Update"
        Me.CSUserupdate.Name = "CSUserupdate"
        Me.CSUserupdate.ToolTipText = "Ngừuơi Cập Nhật"
        Me.CSUserupdate.Width = 93
        '
        'CSUpdatetime
        '
        Me.CSUpdatetime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.CSUpdatetime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        Me.CSUpdatetime.DefaultCellStyle = DataGridViewCellStyle19
        Me.CSUpdatetime.HeaderText = "Date Update"
        Me.CSUpdatetime.Name = "CSUpdatetime"
        Me.CSUpdatetime.ToolTipText = "Ngày Cập Nhật"
        Me.CSUpdatetime.Width = 5
        '
        'ctxCS
        '
        Me.ctxCS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem3, Me.EditToolStripMenuItem3, Me.DeleteToolStripMenuItem3})
        Me.ctxCS.Name = "ctxCS"
        Me.ctxCS.Size = New System.Drawing.Size(117, 70)
        '
        'AddToolStripMenuItem3
        '
        Me.AddToolStripMenuItem3.Name = "AddToolStripMenuItem3"
        Me.AddToolStripMenuItem3.Size = New System.Drawing.Size(116, 22)
        Me.AddToolStripMenuItem3.Text = "Add"
        '
        'EditToolStripMenuItem3
        '
        Me.EditToolStripMenuItem3.Name = "EditToolStripMenuItem3"
        Me.EditToolStripMenuItem3.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem3.Text = "Edit"
        '
        'DeleteToolStripMenuItem3
        '
        Me.DeleteToolStripMenuItem3.Name = "DeleteToolStripMenuItem3"
        Me.DeleteToolStripMenuItem3.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem3.Text = "Delete"
        '
        'dgdViewCS
        '
        Me.dgdViewCS.AllowUserToAddRows = False
        Me.dgdViewCS.AllowUserToDeleteRows = False
        Me.dgdViewCS.AllowUserToResizeRows = False
        Me.dgdViewCS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdViewCS.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdViewCS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgdViewCS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdViewCS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.handlingoutboundIDCS, Me.bl_idCS, Me.agency_idCS, Me.bl_noCS, Me.AgencyNameCS, Me.PriceCS, Me.CurrencyCS, Me.taxCS, Me.RemarksCS, Me.foragencyCS, Me.UserIDCS, Me.UpdatetimeCS})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdViewCS.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgdViewCS.Location = New System.Drawing.Point(490, 6)
        Me.dgdViewCS.Name = "dgdViewCS"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdViewCS.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgdViewCS.Size = New System.Drawing.Size(481, 350)
        Me.dgdViewCS.TabIndex = 71
        '
        'handlingoutboundIDCS
        '
        Me.handlingoutboundIDCS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.handlingoutboundIDCS.DataPropertyName = "handlingoutboundID"
        Me.handlingoutboundIDCS.HeaderText = "hangdlingoutboundID"
        Me.handlingoutboundIDCS.Name = "handlingoutboundIDCS"
        Me.handlingoutboundIDCS.Visible = False
        '
        'bl_idCS
        '
        Me.bl_idCS.DataPropertyName = "bl_id"
        Me.bl_idCS.HeaderText = "bl_id"
        Me.bl_idCS.Name = "bl_idCS"
        Me.bl_idCS.Visible = False
        '
        'agency_idCS
        '
        Me.agency_idCS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.agency_idCS.DataPropertyName = "agency_id"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        Me.agency_idCS.DefaultCellStyle = DataGridViewCellStyle23
        Me.agency_idCS.HeaderText = "agency_id"
        Me.agency_idCS.Name = "agency_idCS"
        Me.agency_idCS.Visible = False
        '
        'bl_noCS
        '
        Me.bl_noCS.DataPropertyName = "bl_no"
        Me.bl_noCS.HeaderText = "BL_No"
        Me.bl_noCS.Name = "bl_noCS"
        '
        'AgencyNameCS
        '
        Me.AgencyNameCS.DataPropertyName = "AgencyName"
        Me.AgencyNameCS.HeaderText = "AgencyName"
        Me.AgencyNameCS.Name = "AgencyNameCS"
        '
        'PriceCS
        '
        Me.PriceCS.DataPropertyName = "price"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        Me.PriceCS.DefaultCellStyle = DataGridViewCellStyle24
        Me.PriceCS.HeaderText = "Price"
        Me.PriceCS.Name = "PriceCS"
        '
        'CurrencyCS
        '
        Me.CurrencyCS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CurrencyCS.DataPropertyName = "currency"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        Me.CurrencyCS.DefaultCellStyle = DataGridViewCellStyle25
        Me.CurrencyCS.HeaderText = "Currency"
        Me.CurrencyCS.Name = "CurrencyCS"
        Me.CurrencyCS.Width = 80
        '
        'taxCS
        '
        Me.taxCS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.taxCS.DataPropertyName = "tax"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        Me.taxCS.DefaultCellStyle = DataGridViewCellStyle26
        Me.taxCS.HeaderText = "Tax"
        Me.taxCS.Name = "taxCS"
        Me.taxCS.Width = 52
        '
        'RemarksCS
        '
        Me.RemarksCS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RemarksCS.DataPropertyName = "Remarks"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        Me.RemarksCS.DefaultCellStyle = DataGridViewCellStyle27
        Me.RemarksCS.HeaderText = "Remarks"
        Me.RemarksCS.Name = "RemarksCS"
        Me.RemarksCS.Width = 82
        '
        'foragencyCS
        '
        Me.foragencyCS.DataPropertyName = "foragency"
        Me.foragencyCS.HeaderText = "ForAgency"
        Me.foragencyCS.Name = "foragencyCS"
        Me.foragencyCS.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.foragencyCS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'UserIDCS
        '
        Me.UserIDCS.DataPropertyName = "UserID"
        Me.UserIDCS.HeaderText = "UserID"
        Me.UserIDCS.Name = "UserIDCS"
        '
        'UpdatetimeCS
        '
        Me.UpdatetimeCS.DataPropertyName = "Updatetime"
        Me.UpdatetimeCS.HeaderText = "Updatetime"
        Me.UpdatetimeCS.Name = "UpdatetimeCS"
        '
        'cmdCSExit
        '
        Me.cmdCSExit.Location = New System.Drawing.Point(490, 367)
        Me.cmdCSExit.Name = "cmdCSExit"
        Me.cmdCSExit.Size = New System.Drawing.Size(45, 23)
        Me.cmdCSExit.TabIndex = 76
        Me.cmdCSExit.Text = "Exit"
        Me.cmdCSExit.UseVisualStyleBackColor = True
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuDelete, Me.smnuDisplay, Me.smnuEdit, Me.smnuExportExcel, Me.ThToolStripMenuItem, Me.CopyToolStripMenuItem, Me.smnuPrint, Me.RefreshToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 25
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(52, 20)
        Me.smnuSearch.Text = "Search"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        Me.smnuAdd.Visible = False
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(50, 20)
        Me.smnuDelete.Text = "&Delete"
        Me.smnuDelete.Visible = False
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayBookingNo, Me.smnuDisplayCompany, Me.ToolStripSeparator1, Me.smnuDisplayAddres, Me.smnuDisplayTelephone, Me.smnuDisplayFax, Me.smnuDisplayRepresentative, Me.smnuDisplayBookingDate, Me.smnuDisplayBookingPerson, Me.ToolStripSeparator2, Me.smnuDisplayContainer, Me.smnuDisplayMarket, Me.smnuDisplaySellWay, Me.smnuDisplayServiceContract, Me.smnuDisplayCold, Me.smnuDisplayCustomsLiquiDate, Me.smnuDisplayVentilation, Me.smnuDisplayDestination, Me.smnuDisplayLeavingDate, Me.smnuDisplayPortOfUnLoading, Me.smnuDisplayClosingTime, Me.smnuDisplayVessel, Me.smnuDisplayTranship, Me.smnuDisplayEmptyConatinerPlace, Me.ToolStripSeparator3, Me.smnuDisplaySpencialEquipment, Me.smnuDisplayPackingWay, Me.smnuDisplayApprove, Me.smnuDisplayRemarks, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.Size = New System.Drawing.Size(41, 20)
        Me.smnuDisplay.Text = "&View"
        '
        'smnuDisplayBookingNo
        '
        Me.smnuDisplayBookingNo.Checked = True
        Me.smnuDisplayBookingNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayBookingNo.Name = "smnuDisplayBookingNo"
        Me.smnuDisplayBookingNo.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayBookingNo.Text = "BookingNo"
        '
        'smnuDisplayCompany
        '
        Me.smnuDisplayCompany.Checked = True
        Me.smnuDisplayCompany.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayCompany.Name = "smnuDisplayCompany"
        Me.smnuDisplayCompany.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayCompany.Text = "Company"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'smnuDisplayAddres
        '
        Me.smnuDisplayAddres.Checked = True
        Me.smnuDisplayAddres.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayAddres.Name = "smnuDisplayAddres"
        Me.smnuDisplayAddres.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayAddres.Text = "Address"
        '
        'smnuDisplayTelephone
        '
        Me.smnuDisplayTelephone.Checked = True
        Me.smnuDisplayTelephone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayTelephone.Name = "smnuDisplayTelephone"
        Me.smnuDisplayTelephone.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayTelephone.Text = "Telephone"
        '
        'smnuDisplayFax
        '
        Me.smnuDisplayFax.Name = "smnuDisplayFax"
        Me.smnuDisplayFax.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayFax.Text = "Fax"
        '
        'smnuDisplayRepresentative
        '
        Me.smnuDisplayRepresentative.Checked = True
        Me.smnuDisplayRepresentative.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayRepresentative.Name = "smnuDisplayRepresentative"
        Me.smnuDisplayRepresentative.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayRepresentative.Text = "Representative"
        '
        'smnuDisplayBookingDate
        '
        Me.smnuDisplayBookingDate.Name = "smnuDisplayBookingDate"
        Me.smnuDisplayBookingDate.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayBookingDate.Text = "Booking Date"
        '
        'smnuDisplayBookingPerson
        '
        Me.smnuDisplayBookingPerson.Name = "smnuDisplayBookingPerson"
        Me.smnuDisplayBookingPerson.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayBookingPerson.Text = "Booking Person"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(190, 6)
        '
        'smnuDisplayContainer
        '
        Me.smnuDisplayContainer.Name = "smnuDisplayContainer"
        Me.smnuDisplayContainer.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayContainer.Text = "Container"
        Me.smnuDisplayContainer.Visible = False
        '
        'smnuDisplayMarket
        '
        Me.smnuDisplayMarket.Name = "smnuDisplayMarket"
        Me.smnuDisplayMarket.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayMarket.Text = "Market"
        '
        'smnuDisplaySellWay
        '
        Me.smnuDisplaySellWay.Name = "smnuDisplaySellWay"
        Me.smnuDisplaySellWay.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplaySellWay.Text = "Way to Sell Container"
        '
        'smnuDisplayServiceContract
        '
        Me.smnuDisplayServiceContract.Name = "smnuDisplayServiceContract"
        Me.smnuDisplayServiceContract.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayServiceContract.Text = "Service Contract"
        '
        'smnuDisplayCold
        '
        Me.smnuDisplayCold.Name = "smnuDisplayCold"
        Me.smnuDisplayCold.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayCold.Text = "Cold"
        '
        'smnuDisplayCustomsLiquiDate
        '
        Me.smnuDisplayCustomsLiquiDate.Name = "smnuDisplayCustomsLiquiDate"
        Me.smnuDisplayCustomsLiquiDate.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayCustomsLiquiDate.Text = "Customs LiquiDate"
        '
        'smnuDisplayVentilation
        '
        Me.smnuDisplayVentilation.Name = "smnuDisplayVentilation"
        Me.smnuDisplayVentilation.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayVentilation.Text = "Ventilation"
        '
        'smnuDisplayDestination
        '
        Me.smnuDisplayDestination.Name = "smnuDisplayDestination"
        Me.smnuDisplayDestination.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayDestination.Text = "Destination"
        '
        'smnuDisplayLeavingDate
        '
        Me.smnuDisplayLeavingDate.Name = "smnuDisplayLeavingDate"
        Me.smnuDisplayLeavingDate.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayLeavingDate.Text = "Leaving Date"
        '
        'smnuDisplayPortOfUnLoading
        '
        Me.smnuDisplayPortOfUnLoading.Name = "smnuDisplayPortOfUnLoading"
        Me.smnuDisplayPortOfUnLoading.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayPortOfUnLoading.Text = "Port Of UnLoading"
        '
        'smnuDisplayClosingTime
        '
        Me.smnuDisplayClosingTime.Name = "smnuDisplayClosingTime"
        Me.smnuDisplayClosingTime.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayClosingTime.Text = "Closing Time"
        '
        'smnuDisplayVessel
        '
        Me.smnuDisplayVessel.Name = "smnuDisplayVessel"
        Me.smnuDisplayVessel.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayVessel.Text = "Vessel"
        '
        'smnuDisplayTranship
        '
        Me.smnuDisplayTranship.Name = "smnuDisplayTranship"
        Me.smnuDisplayTranship.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayTranship.Text = "Tranship"
        '
        'smnuDisplayEmptyConatinerPlace
        '
        Me.smnuDisplayEmptyConatinerPlace.Name = "smnuDisplayEmptyConatinerPlace"
        Me.smnuDisplayEmptyConatinerPlace.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayEmptyConatinerPlace.Text = "Empty Container Place"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(190, 6)
        '
        'smnuDisplaySpencialEquipment
        '
        Me.smnuDisplaySpencialEquipment.Name = "smnuDisplaySpencialEquipment"
        Me.smnuDisplaySpencialEquipment.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplaySpencialEquipment.Text = "Spencial Equipment"
        '
        'smnuDisplayPackingWay
        '
        Me.smnuDisplayPackingWay.Name = "smnuDisplayPackingWay"
        Me.smnuDisplayPackingWay.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayPackingWay.Text = "Packing Way"
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayApprove.Text = "&Approve"
        '
        'smnuDisplayRemarks
        '
        Me.smnuDisplayRemarks.Name = "smnuDisplayRemarks"
        Me.smnuDisplayRemarks.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayRemarks.Text = "&Remarks"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.Checked = True
        Me.smnuDisplayUserId.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayUserId.Text = "UserName"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.Checked = True
        Me.smnuDisplayUpdateTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Size = New System.Drawing.Size(193, 22)
        Me.smnuDisplayUpdateTime.Text = "Date &Update"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(79, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        Me.smnuExportExcel.Visible = False
        '
        'ThToolStripMenuItem
        '
        Me.ThToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BáoCáoCôngNợKháchHàngToolStripMenuItem, Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1, Me.BáoCáoCôngNợHandlingToolStripMenuItem, Me.BáoCáoCôngNợComCusToolStripMenuItem, Me.BáoCáoCôngNợComSaleToolStripMenuItem, Me.ProfitToolStripMenuItem})
        Me.ThToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ThToolStripMenuItem.Name = "ThToolStripMenuItem"
        Me.ThToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.ThToolStripMenuItem.Text = "Thống kê (Excel)"
        '
        'BáoCáoCôngNợKháchHàngToolStripMenuItem
        '
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrapaidToolStripMenuItem, Me.CollectToolStripMenuItem})
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.Name = "BáoCáoCôngNợKháchHàngToolStripMenuItem"
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem.Text = "Báo cáo Công nợ Hãng tàu "
        '
        'PrapaidToolStripMenuItem
        '
        Me.PrapaidToolStripMenuItem.Name = "PrapaidToolStripMenuItem"
        Me.PrapaidToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PrapaidToolStripMenuItem.Text = "Prepaid"
        '
        'CollectToolStripMenuItem
        '
        Me.CollectToolStripMenuItem.Name = "CollectToolStripMenuItem"
        Me.CollectToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.CollectToolStripMenuItem.Text = "Collect"
        '
        'BáoCáoCôngNợKháchHàngToolStripMenuItem1
        '
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrepaidToolStripMenuItem, Me.CollectToolStripMenuItem1})
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.Name = "BáoCáoCôngNợKháchHàngToolStripMenuItem1"
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.Size = New System.Drawing.Size(261, 22)
        Me.BáoCáoCôngNợKháchHàngToolStripMenuItem1.Text = "Báo cáo Công nợ Khách hàng"
        '
        'PrepaidToolStripMenuItem
        '
        Me.PrepaidToolStripMenuItem.Name = "PrepaidToolStripMenuItem"
        Me.PrepaidToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PrepaidToolStripMenuItem.Text = "Prepaid"
        '
        'CollectToolStripMenuItem1
        '
        Me.CollectToolStripMenuItem1.Name = "CollectToolStripMenuItem1"
        Me.CollectToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.CollectToolStripMenuItem1.Text = "Collect"
        '
        'BáoCáoCôngNợHandlingToolStripMenuItem
        '
        Me.BáoCáoCôngNợHandlingToolStripMenuItem.Name = "BáoCáoCôngNợHandlingToolStripMenuItem"
        Me.BáoCáoCôngNợHandlingToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.BáoCáoCôngNợHandlingToolStripMenuItem.Text = "Báo cáo Công nợ Handling"
        '
        'BáoCáoCôngNợComCusToolStripMenuItem
        '
        Me.BáoCáoCôngNợComCusToolStripMenuItem.Name = "BáoCáoCôngNợComCusToolStripMenuItem"
        Me.BáoCáoCôngNợComCusToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.BáoCáoCôngNợComCusToolStripMenuItem.Text = "Báo cáo Công nợ Com. Cus."
        '
        'BáoCáoCôngNợComSaleToolStripMenuItem
        '
        Me.BáoCáoCôngNợComSaleToolStripMenuItem.Name = "BáoCáoCôngNợComSaleToolStripMenuItem"
        Me.BáoCáoCôngNợComSaleToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.BáoCáoCôngNợComSaleToolStripMenuItem.Text = "Báo cáo Công nợ Com. Sale (Carrier)"
        '
        'ProfitToolStripMenuItem
        '
        Me.ProfitToolStripMenuItem.Name = "ProfitToolStripMenuItem"
        Me.ProfitToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ProfitToolStripMenuItem.Text = "Profit"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.CopyToolStripMenuItem.Text = "Copy"
        Me.CopyToolStripMenuItem.Visible = False
        '
        'smnuPrint
        '
        Me.smnuPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintOneOnlyToolStripMenuItem, Me.PrintVesselToolStripMenuItem, Me.DebitToolStripMenuItem1, Me.CreditToolStripMenuItem1})
        Me.smnuPrint.ForeColor = System.Drawing.Color.Maroon
        Me.smnuPrint.Name = "smnuPrint"
        Me.smnuPrint.Size = New System.Drawing.Size(41, 20)
        Me.smnuPrint.Text = "Print"
        Me.smnuPrint.Visible = True
        '
        'PrintOneOnlyToolStripMenuItem
        '
        Me.PrintOneOnlyToolStripMenuItem.Name = "PrintOneOnlyToolStripMenuItem"
        Me.PrintOneOnlyToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PrintOneOnlyToolStripMenuItem.Text = "Print (One Only)"
        '
        'PrintVesselToolStripMenuItem
        '
        Me.PrintVesselToolStripMenuItem.Name = "PrintVesselToolStripMenuItem"
        Me.PrintVesselToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PrintVesselToolStripMenuItem.Text = "Print ( Vessel)"
        '
        'DebitToolStripMenuItem1
        '
        Me.DebitToolStripMenuItem1.Name = "DebitToolStripMenuItem1"
        Me.DebitToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.DebitToolStripMenuItem1.Text = "Debit (Customer)"
        Me.DebitToolStripMenuItem1.Visible = False
        '
        'CreditToolStripMenuItem1
        '
        Me.CreditToolStripMenuItem1.Name = "CreditToolStripMenuItem1"
        Me.CreditToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.CreditToolStripMenuItem1.Text = "Debit/Credit (Agent)"
        Me.CreditToolStripMenuItem1.Visible = True
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        '
        'txtContainerOutboundNotify
        '
        Me.txtContainerOutboundNotify.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtContainerOutboundNotify.Location = New System.Drawing.Point(130, 27)
        Me.txtContainerOutboundNotify.Name = "txtContainerOutboundNotify"
        Me.txtContainerOutboundNotify.Size = New System.Drawing.Size(464, 20)
        Me.txtContainerOutboundNotify.TabIndex = 22
        '
        'dgdContianerOutboundNotify
        '
        Me.dgdContianerOutboundNotify.AllowUserToAddRows = False
        Me.dgdContianerOutboundNotify.AllowUserToDeleteRows = False
        Me.dgdContianerOutboundNotify.AllowUserToResizeRows = False
        Me.dgdContianerOutboundNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdContianerOutboundNotify.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgdContianerOutboundNotify.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContianerOutboundNotify.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ContainerOutBoundNotifyId, Me.fileno, Me.Customer_ID, Me.BillNo, Me.Quantity, Me.Company, Me.Address, Me.Telephone, Me.Fax, Me.Commodity, Me.SailingScheduleID, Me.VesselID, Me.Pre_Vessel, Me.Pre_VoyNo, Me.Sell_Way, Me.ServiceContract, Me.Market_ID, Me.Market, Me.Representative, Me.Sale_ID, Me.SaleCode, Me.SaleName, Me.GP20, Me.GP40, Me.HC40, Me.HC45, Me.RF20, Me.RF40, Me.RH40, Me.OT20, Me.OT40, Me.FR20, Me.FR40, Me.CBM, Me.SpecialEquipment, Me.Cold, Me.Ventilation, Me.EmptyContainerPlace, Me.PackingWay, Me.CustomsLiquiDate, Me.ServiceFeeder, Me.LocalCargo, Me.EmptyMoving, Me.TransiteCargo, Me.SOC, Me.SlotExchange, Me.FOBCargo, Me.PaymentTerm, Me.FirstSendDate, Me.SecondSendDate, Me.ThirdSendDate, Me.SupplyDate, Me.ClosingTime, Me.Tranship, Me.LeavingDate, Me.PortOfLoading, Me.PortOfUnLoading, Me.Destination, Me.ReMarks, Me.MaxWMainPort, Me.MaxWLocal, Me.ContactUs, Me.BookingPerson, Me.BookingDate, Me.CloseTime, Me.Approve, Me.Continued, Me.Editable, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdContianerOutboundNotify.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgdContianerOutboundNotify.Location = New System.Drawing.Point(5, 53)
        Me.dgdContianerOutboundNotify.Name = "dgdContianerOutboundNotify"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgdContianerOutboundNotify.Size = New System.Drawing.Size(1003, 107)
        Me.dgdContianerOutboundNotify.TabIndex = 24
        '
        'ContainerOutBoundNotifyId
        '
        Me.ContainerOutBoundNotifyId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ContainerOutBoundNotifyId.DataPropertyName = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.HeaderText = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Name = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Visible = False
        '
        'fileno
        '
        Me.fileno.DataPropertyName = "fileno"
        Me.fileno.HeaderText = "File No."
        Me.fileno.Name = "fileno"
        '
        'Customer_ID
        '
        Me.Customer_ID.DataPropertyName = "Customer_ID"
        Me.Customer_ID.HeaderText = "Customer ID"
        Me.Customer_ID.Name = "Customer_ID"
        Me.Customer_ID.Visible = False
        '
        'BillNo
        '
        Me.BillNo.DataPropertyName = "bl_no"
        Me.BillNo.HeaderText = "Bill No."
        Me.BillNo.Name = "BillNo"
        '
        'Quantity
        '
        Me.Quantity.DataPropertyName = "Quantity"
        Me.Quantity.HeaderText = "Quantity of Surcharge"
        Me.Quantity.Name = "Quantity"
        '
        'Company
        '
        Me.Company.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Company.DataPropertyName = "Company"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        Me.Company.DefaultCellStyle = DataGridViewCellStyle31
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ToolTipText = "Công ty"
        Me.Company.Width = 83
        '
        'Address
        '
        Me.Address.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Address.DataPropertyName = "Address"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.White
        Me.Address.DefaultCellStyle = DataGridViewCellStyle32
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.ToolTipText = "Địa chỉ"
        Me.Address.Width = 77
        '
        'Telephone
        '
        Me.Telephone.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Telephone.DataPropertyName = "Telephone"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        Me.Telephone.DefaultCellStyle = DataGridViewCellStyle33
        Me.Telephone.HeaderText = "Tel"
        Me.Telephone.Name = "Telephone"
        Me.Telephone.ToolTipText = "Điện Thoại"
        Me.Telephone.Width = 50
        '
        'Fax
        '
        Me.Fax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Fax.DataPropertyName = "Fax"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.White
        Me.Fax.DefaultCellStyle = DataGridViewCellStyle34
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ToolTipText = "Fax"
        Me.Fax.Width = 52
        '
        'Commodity
        '
        Me.Commodity.DataPropertyName = "Commondity"
        Me.Commodity.HeaderText = "Commodity"
        Me.Commodity.Name = "Commodity"
        '
        'SailingScheduleID
        '
        Me.SailingScheduleID.DataPropertyName = "SailingScheduleID"
        Me.SailingScheduleID.HeaderText = "SailingSchedule Id"
        Me.SailingScheduleID.Name = "SailingScheduleID"
        Me.SailingScheduleID.Visible = False
        '
        'VesselID
        '
        Me.VesselID.DataPropertyName = "Vessel_ID"
        Me.VesselID.HeaderText = "Vessel Id"
        Me.VesselID.Name = "VesselID"
        Me.VesselID.Visible = False
        '
        'Pre_Vessel
        '
        Me.Pre_Vessel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Pre_Vessel.DataPropertyName = "Pre_Vessel"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.White
        Me.Pre_Vessel.DefaultCellStyle = DataGridViewCellStyle35
        Me.Pre_Vessel.HeaderText = "Pre.Vessel"
        Me.Pre_Vessel.Name = "Pre_Vessel"
        Me.Pre_Vessel.ToolTipText = "Tàu"
        Me.Pre_Vessel.Width = 92
        '
        'Pre_VoyNo
        '
        Me.Pre_VoyNo.DataPropertyName = "PreVoyNo"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
        Me.Pre_VoyNo.DefaultCellStyle = DataGridViewCellStyle36
        Me.Pre_VoyNo.HeaderText = "PreVessel VoyNo"
        Me.Pre_VoyNo.Name = "Pre_VoyNo"
        '
        'Sell_Way
        '
        Me.Sell_Way.DataPropertyName = "Sell_Way"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.White
        Me.Sell_Way.DefaultCellStyle = DataGridViewCellStyle37
        Me.Sell_Way.HeaderText = "Sell Way (Container )"
        Me.Sell_Way.Name = "Sell_Way"
        '
        'ServiceContract
        '
        Me.ServiceContract.DataPropertyName = "ServiceContract"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.White
        Me.ServiceContract.DefaultCellStyle = DataGridViewCellStyle38
        Me.ServiceContract.HeaderText = "Service Contract"
        Me.ServiceContract.Name = "ServiceContract"
        '
        'Market_ID
        '
        Me.Market_ID.DataPropertyName = "MarKet_ID"
        Me.Market_ID.HeaderText = "MaketID"
        Me.Market_ID.Name = "Market_ID"
        Me.Market_ID.Visible = False
        '
        'Market
        '
        Me.Market.DataPropertyName = "Market"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.White
        Me.Market.DefaultCellStyle = DataGridViewCellStyle39
        Me.Market.HeaderText = "Market"
        Me.Market.Name = "Market"
        '
        'Representative
        '
        Me.Representative.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Representative.DataPropertyName = "Representative"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.White
        Me.Representative.DefaultCellStyle = DataGridViewCellStyle40
        Me.Representative.HeaderText = "ATTN"
        Me.Representative.Name = "Representative"
        Me.Representative.ToolTipText = "Người đại diện"
        Me.Representative.Visible = False
        '
        'Sale_ID
        '
        Me.Sale_ID.DataPropertyName = "Sale_ID"
        Me.Sale_ID.HeaderText = "Sale_ID"
        Me.Sale_ID.Name = "Sale_ID"
        Me.Sale_ID.Visible = False
        '
        'SaleCode
        '
        Me.SaleCode.DataPropertyName = "SaleCode"
        Me.SaleCode.HeaderText = "Sale Code"
        Me.SaleCode.Name = "SaleCode"
        '
        'SaleName
        '
        Me.SaleName.DataPropertyName = "SaleName"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.White
        Me.SaleName.DefaultCellStyle = DataGridViewCellStyle41
        Me.SaleName.HeaderText = "Sale Name"
        Me.SaleName.Name = "SaleName"
        '
        'GP20
        '
        Me.GP20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.GP20.DataPropertyName = "SoLuong20GP"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.White
        Me.GP20.DefaultCellStyle = DataGridViewCellStyle42
        Me.GP20.HeaderText = "20GP"
        Me.GP20.Name = "GP20"
        Me.GP20.ToolTipText = "20GP"
        Me.GP20.Width = 63
        '
        'GP40
        '
        Me.GP40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.GP40.DataPropertyName = "SoLuong40GP"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.White
        Me.GP40.DefaultCellStyle = DataGridViewCellStyle43
        Me.GP40.HeaderText = "40GP"
        Me.GP40.Name = "GP40"
        Me.GP40.ToolTipText = "40GP"
        Me.GP40.Width = 63
        '
        'HC40
        '
        Me.HC40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.HC40.DataPropertyName = "SoLuong40HC"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.White
        Me.HC40.DefaultCellStyle = DataGridViewCellStyle44
        Me.HC40.HeaderText = "40HC"
        Me.HC40.Name = "HC40"
        Me.HC40.ToolTipText = "40HC"
        Me.HC40.Width = 63
        '
        'HC45
        '
        Me.HC45.DataPropertyName = "SoLuong45HC"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.White
        Me.HC45.DefaultCellStyle = DataGridViewCellStyle45
        Me.HC45.HeaderText = "45HC"
        Me.HC45.Name = "HC45"
        Me.HC45.ToolTipText = "45HC"
        '
        'RF20
        '
        Me.RF20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RF20.DataPropertyName = "SoLuong20RF"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.White
        Me.RF20.DefaultCellStyle = DataGridViewCellStyle46
        Me.RF20.HeaderText = "20RF"
        Me.RF20.Name = "RF20"
        Me.RF20.ToolTipText = "20RF"
        Me.RF20.Width = 62
        '
        'RF40
        '
        Me.RF40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RF40.DataPropertyName = "SoLuong40RF"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.White
        Me.RF40.DefaultCellStyle = DataGridViewCellStyle47
        Me.RF40.HeaderText = "40RF"
        Me.RF40.Name = "RF40"
        Me.RF40.ToolTipText = "40RF"
        Me.RF40.Width = 62
        '
        'RH40
        '
        Me.RH40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RH40.DataPropertyName = "SoLuong40RH"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.White
        Me.RH40.DefaultCellStyle = DataGridViewCellStyle48
        Me.RH40.HeaderText = "40RH"
        Me.RH40.Name = "RH40"
        Me.RH40.ToolTipText = "40RH"
        Me.RH40.Width = 64
        '
        'OT20
        '
        Me.OT20.DataPropertyName = "SoLuong20OT"
        Me.OT20.HeaderText = "20OT"
        Me.OT20.Name = "OT20"
        '
        'OT40
        '
        Me.OT40.DataPropertyName = "SoLuong40OT"
        Me.OT40.HeaderText = "40OT"
        Me.OT40.Name = "OT40"
        '
        'FR20
        '
        Me.FR20.DataPropertyName = "SoLuong20FR"
        Me.FR20.HeaderText = "20FR"
        Me.FR20.Name = "FR20"
        '
        'FR40
        '
        Me.FR40.DataPropertyName = "SoLuong40FR"
        Me.FR40.HeaderText = "40FR"
        Me.FR40.Name = "FR40"
        '
        'CBM
        '
        Me.CBM.DataPropertyName = "SoLuongCBM"
        Me.CBM.HeaderText = "CBM"
        Me.CBM.Name = "CBM"
        '
        'SpecialEquipment
        '
        Me.SpecialEquipment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SpecialEquipment.DataPropertyName = "SpencialEquipment"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.White
        Me.SpecialEquipment.DefaultCellStyle = DataGridViewCellStyle49
        Me.SpecialEquipment.HeaderText = "Spencial Equipment"
        Me.SpecialEquipment.Name = "SpecialEquipment"
        Me.SpecialEquipment.ToolTipText = "Yêu Cầu Đặc Biệt"
        Me.SpecialEquipment.Width = 132
        '
        'Cold
        '
        Me.Cold.DataPropertyName = "Cold"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.White
        Me.Cold.DefaultCellStyle = DataGridViewCellStyle50
        Me.Cold.HeaderText = "Temp"
        Me.Cold.Name = "Cold"
        Me.Cold.ToolTipText = "Nhiệt độ Lạnh"
        '
        'Ventilation
        '
        Me.Ventilation.DataPropertyName = "Ventilation"
    End Sub

End Class

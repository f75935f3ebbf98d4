Partial Class frmCongno
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle


        With dgCongnoHandling.Columns
            .AddRange(New System.Windows.Forms.DataGridViewColumn() {congnohandlingid, HandlingContainerOutBoundNotifyID, _
                handlingbl_no_, handlingsotien, handlingloaitiente, handlingtigia, handlingngay, handlingsohoadon, handlingCollect, handlingdathanhtoan, _
                handlingnguoithanhtoan, handlingcontinued, handlingeditable, handlingapprove, handlingUserUpdate, handlingUpdatetime_})
        End With
        Me.dgCongnoHandling.ContextMenuStrip = ctxHandling
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgCongnoHandling.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgCongnoHandling.Location = New System.Drawing.Point(17, 6)
        Me.dgCongnoHandling.Name = "dgCongnoHandling"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCongnoHandling.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgCongnoHandling.Size = New System.Drawing.Size(464, 230)
        Me.dgCongnoHandling.TabIndex = 60


        congnohandlingid.DataPropertyName = "congnohandlingid"
        congnohandlingid.HeaderText = "congnohandlingid"
        congnohandlingid.Name = "congnohandlingid"
        congnohandlingid.Visible = False
        ' 
        ' HandlingContainerOutBoundNotifyID
        ' 
        HandlingContainerOutBoundNotifyID.DataPropertyName = "containeroutboundnotifyid"
        HandlingContainerOutBoundNotifyID.HeaderText = "containerOutBoundNoifyID"
        HandlingContainerOutBoundNotifyID.Name = "HandlingContainerOutBoundNotifyID"
        HandlingContainerOutBoundNotifyID.Visible = False
        ' 
        ' handlingbl_no_
        ' 
        handlingbl_no_.DataPropertyName = "bl_no"
        handlingbl_no_.HeaderText = "MBL_No"
        handlingbl_no_.Name = "handlingbl_no_"
        ' 
        ' handlingsotien
        ' 
        handlingsotien.DataPropertyName = "sotien"
        handlingsotien.HeaderText = "Số tiền"
        handlingsotien.Name = "handlingsotien"
        ' 
        ' handlingloaitiente
        ' 
        handlingloaitiente.DataPropertyName = "loaitiente"
        handlingloaitiente.HeaderText = "Loại tiền tệ"
        handlingloaitiente.Name = "handlingloaitiente"
        ' 
        ' handlingtigia
        ' 
        handlingtigia.DataPropertyName = "tigia"
        handlingtigia.HeaderText = "Tỉ giá"
        handlingtigia.Name = "handlingtigia"
        ' 
        ' handlingngay
        ' 
        handlingngay.DataPropertyName = "ngay"
        handlingngay.HeaderText = "Ngay "
        handlingngay.Name = "handlingngay"
        ' 
        ' handlingsohoadon
        ' 
        handlingsohoadon.DataPropertyName = "sohoadon"
        handlingsohoadon.HeaderText = "Số Hóa đơn"
        handlingsohoadon.Name = "handlingsohoadon"
        ' 
        ' handlingCollect
        ' 
        handlingCollect.DataPropertyName = "Collect"
        handlingCollect.HeaderText = "Collect"
        handlingCollect.Name = "handlingCollect"
        ' 
        ' handlingdathanhtoan
        ' 
        handlingdathanhtoan.DataPropertyName = "dathanhtoan"
        handlingdathanhtoan.HeaderText = "Đã thanh toán"
        handlingdathanhtoan.Name = "handlingdathanhtoan"
        ' 
        ' handlingnguoithanhtoan
        ' 
        handlingnguoithanhtoan.DataPropertyName = "nguoi"
        handlingnguoithanhtoan.HeaderText = "Người thanh toán"
        handlingnguoithanhtoan.Name = "handlingnguoithanhtoan"
        ' 
        ' handlingcontinued
        ' 
        handlingcontinued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        handlingcontinued.DataPropertyName = "Continued"
        handlingcontinued.HeaderText = "Continued"
        handlingcontinued.Name = "handlingcontinued"
        handlingcontinued.Width = 88
        ' 
        ' handlingeditable
        ' 
        handlingeditable.DataPropertyName = "Editable"
        handlingeditable.HeaderText = "Editable"
        handlingeditable.Name = "handlingeditable"
        handlingeditable.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        handlingeditable.Visible = False
        handlingeditable.Width = 59
        ' 
        ' handlingapprove
        ' 
        handlingapprove.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        handlingapprove.DataPropertyName = "Approve"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.NullValue = False
        handlingapprove.DefaultCellStyle = DataGridViewCellStyle9
        handlingapprove.HeaderText = "Approve"
        handlingapprove.Name = "handlingapprove"
        handlingapprove.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        handlingapprove.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        handlingapprove.ToolTipText = "Duyệt"
        handlingapprove.Visible = False
        ' 
        ' handlingUserUpdate
        ' 
        handlingUserUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        handlingUserUpdate.DataPropertyName = "Userupdate"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        handlingUserUpdate.DefaultCellStyle = DataGridViewCellStyle10
        handlingUserUpdate.HeaderText = "User Update"
        handlingUserUpdate.Name = "handlingUserUpdate"
        handlingUserUpdate.ToolTipText = "Ngừuơi Cập Nhật"
        handlingUserUpdate.Width = 93
        ' 
        ' handlingUpdatetime_
        ' 
        handlingUpdatetime_.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        handlingUpdatetime_.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        handlingUpdatetime_.DefaultCellStyle = DataGridViewCellStyle11
        handlingUpdatetime_.HeaderText = "Date Update"
        handlingUpdatetime_.Name = "handlingUpdatetime_"
        handlingUpdatetime_.ToolTipText = "Ngày Cập Nhật"
        handlingUpdatetime_.Width = 5
        ' 
        ' ctxHandling
        ' 
        ctxHandling.Items.AddRange(New System.Windows.Forms.ToolStripItem() {AddToolStripMenuItem2, EditToolStripMenuItem2, _
            DeleteToolStripMenuItem2})
        ctxHandling.Name = "ctxHandling"
        ctxHandling.Size = New System.Drawing.Size(117, 70)
        ' 
        ' AddToolStripMenuItem2
        ' 
        AddToolStripMenuItem2.Name = "AddToolStripMenuItem2"
        AddToolStripMenuItem2.Size = New System.Drawing.Size(116, 22)
        AddToolStripMenuItem2.Text = "Add"
        ' 
        ' EditToolStripMenuItem2
        ' 
        EditToolStripMenuItem2.Name = "EditToolStripMenuItem2"
        EditToolStripMenuItem2.Size = New System.Drawing.Size(116, 22)
        EditToolStripMenuItem2.Text = "Edit"
        ' 
        ' DeleteToolStripMenuItem2
        ' 
        DeleteToolStripMenuItem2.Name = "DeleteToolStripMenuItem2"
        DeleteToolStripMenuItem2.Size = New System.Drawing.Size(116, 22)
        DeleteToolStripMenuItem2.Text = "Delete"
        ' 
        ' dgdhandling
        ' 
        Me.dgdhandling.AllowUserToAddRows = False
        Me.dgdhandling.AllowUserToDeleteRows = False
        Me.dgdhandling.AllowUserToResizeRows = False
        Me.dgdhandling.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.dgdhandling.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdhandling.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgdhandling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        With Me.dgdhandling.Columns
            .AddRange(New System.Windows.Forms.DataGridViewColumn() {handlingoutboundID, bl_id, agency_id, handlingbl_no, AgencyName, price, currency, handlingTax, handlingremarks, foragency, DataGridViewTextBoxColumn24, handlingUserID, handlingUpdatetime})
        End With
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdhandling.DefaultCellStyle = DataGridViewCellStyle33
        Me.dgdhandling.Location = New System.Drawing.Point(496, 6)
        Me.dgdhandling.Name = "dgdhandling"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdhandling.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgdhandling.Size = New System.Drawing.Size(481, 350)
        Me.dgdhandling.TabIndex = 59


       
        ' 
        ' handlingoutboundID
        ' 
        handlingoutboundID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        handlingoutboundID.DataPropertyName = "handlingoutboundID"
        handlingoutboundID.HeaderText = "hangdlingoutboundID"
        handlingoutboundID.Name = "handlingoutboundID"
        handlingoutboundID.Visible = False
        ' 
        ' bl_id
        ' 
        bl_id.DataPropertyName = "bl_id"
        bl_id.HeaderText = "bl_id"
        bl_id.Name = "bl_id"
        bl_id.Visible = False
        ' 
        ' agency_id
        ' 
        agency_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        agency_id.DataPropertyName = "agency_id"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        agency_id.DefaultCellStyle = DataGridViewCellStyle14
        agency_id.HeaderText = "agency_id"
        agency_id.Name = "agency_id"
        agency_id.Visible = False
        ' 
        ' handlingbl_no
        ' 
        handlingbl_no.DataPropertyName = "bl_no"
        handlingbl_no.HeaderText = "BL_No"
        handlingbl_no.Name = "handlingbl_no"
        ' 
        ' AgencyName
        ' 
        AgencyName.DataPropertyName = "AgencyName"
        AgencyName.HeaderText = "AgencyName"
        AgencyName.Name = "AgencyName"
        ' 
        ' price
        ' 
        price.DataPropertyName = "price"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        price.DefaultCellStyle = DataGridViewCellStyle19
        price.HeaderText = "Price"
        price.Name = "price"
        ' 
        ' currency
        ' 
        currency.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        currency.DataPropertyName = "currency"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        currency.DefaultCellStyle = DataGridViewCellStyle20
        currency.HeaderText = "Currency"
        currency.Name = "currency"
        currency.Width = 80
        ' 
        ' handlingTax
        ' 
        handlingTax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        handlingTax.DataPropertyName = "tax"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        handlingTax.DefaultCellStyle = DataGridViewCellStyle21
        handlingTax.HeaderText = "Tax"
        handlingTax.Name = "handlingTax"
        handlingTax.Width = 52
        ' 
        ' handlingremarks
        ' 
        handlingremarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        handlingremarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        handlingremarks.DefaultCellStyle = DataGridViewCellStyle22
        handlingremarks.HeaderText = "Remarks"
        handlingremarks.Name = "handlingremarks"
        handlingremarks.Width = 82
        ' 
        ' foragency
        ' 
        foragency.DataPropertyName = "foragency"
        foragency.HeaderText = "ForAgency"
        foragency.Name = "foragency"
        foragency.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        foragency.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ' 
        ' DataGridViewTextBoxColumn24
        ' 
        DataGridViewTextBoxColumn24.DataPropertyName = "FreightSale"
        DataGridViewTextBoxColumn24.HeaderText = "Freight (Sale)"
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        ' 
        ' handlingUserID
        ' 
        handlingUserID.DataPropertyName = "UserID"
        handlingUserID.HeaderText = "UserID"
        handlingUserID.Name = "handlingUserID"
        ' 
        ' handlingUpdatetime
        ' 
        handlingUpdatetime.DataPropertyName = "Updatetime"
        handlingUpdatetime.HeaderText = "Updatetime"
        handlingUpdatetime.Name = "handlingUpdatetime"
        Me.cmdHandlingExit.Location = New System.Drawing.Point(496, 367)
        Me.cmdHandlingExit.Name = "cmdHandlingExit"
        Me.cmdHandlingExit.Size = New System.Drawing.Size(45, 23)
        Me.cmdHandlingExit.TabIndex = 64
        Me.cmdHandlingExit.Text = "Exit"
        Me.cmdHandlingExit.UseVisualStyleBackColor = True

        ' 
        ' TabPage3
        ' 
        Me.TabPage3.Controls.Add(Me.txtCCVND)
        Me.TabPage3.Controls.Add(Me.dgdviewCC)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.txtCCUSD)
        Me.TabPage3.Controls.Add(Me.dgdCongnoCC)
        Me.TabPage3.Controls.Add(Me.cmdCCExit)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(995, 402)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Công nợ Commission Cus."
        Me.TabPage3.UseVisualStyleBackColor = True
        ' 
        ' txtCCVND
        ' 
        Me.txtCCVND.ForeColor = System.Drawing.Color.Maroon
        Me.txtCCVND.Location = New System.Drawing.Point(244, 243)
        Me.txtCCVND.Name = "txtCCVND"
        Me.txtCCVND.ReadOnly = True
        Me.txtCCVND.Size = New System.Drawing.Size(237, 20)
        Me.txtCCVND.TabIndex = 84
        ' 
        ' dgdviewCC
        ' 
        Me.dgdviewCC.AllowUserToAddRows = False
        Me.dgdviewCC.AllowUserToDeleteRows = False
        Me.dgdviewCC.AllowUserToResizeRows = False
        Me.dgdviewCC.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.dgdviewCC.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdviewCC.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgdviewCC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        With Me.dgdviewCC.Columns
            .AddRange(New System.Windows.Forms.DataGridViewColumn() {FreightSale_IDcc, ContainerOutBoundNotifyIDcc, ChargeCodecc, _
                filenofreightcc, Chargecc, Unitcc, kindcc, Freightcc, Paytermcc, FreightSalecc, paytermsalecc, FreightSpecialcc, PaytermSpecialcc, _
                commisioncuscc, taxcc, remaincc, ServiceTermPOLcc, ServiceTermPODcc, Notecc, _
                Remarkscc, userupdatetarrifcc, DateUpdatetarrifcc, userupdatesalecc, dateupdatesalecc, UserUpdateSpecialcc, dateupdatespecialcc, Continuedcc, Editablecc, Approvecc, UserIdcc, UpdateTimecc})
        End With
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdviewCC.DefaultCellStyle = DataGridViewCellStyle35
        Me.dgdviewCC.Location = New System.Drawing.Point(489, 6)
        Me.dgdviewCC.Name = "dgdviewCC"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdviewCC.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgdviewCC.Size = New System.Drawing.Size(482, 350)
        Me.dgdviewCC.TabIndex = 83

     

        
        ' 
        ' FreightSale_IDcc
        ' 
        FreightSale_IDcc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        FreightSale_IDcc.DataPropertyName = "FreightSale_ID"
        FreightSale_IDcc.HeaderText = "FreightSale_ID"
        FreightSale_IDcc.Name = "FreightSale_IDcc"
        FreightSale_IDcc.Visible = False
        ' 
        ' ContainerOutBoundNotifyIDcc
        ' 
        ContainerOutBoundNotifyIDcc.DataPropertyName = "ContainerOutBoundNotifyID"
        ContainerOutBoundNotifyIDcc.HeaderText = "ContainerOutBoundNotifyID"
        ContainerOutBoundNotifyIDcc.Name = "ContainerOutBoundNotifyIDcc"
        ContainerOutBoundNotifyIDcc.Visible = False
        ' 
        ' ChargeCodecc
        ' 
        ChargeCodecc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        ChargeCodecc.DataPropertyName = "ChargeCode"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        ChargeCodecc.DefaultCellStyle = DataGridViewCellStyle16
        ChargeCodecc.HeaderText = "Charge Code"
        ChargeCodecc.Name = "ChargeCodecc"
        ChargeCodecc.Width = 96
        ' 
        ' filenofreightcc
        ' 
        filenofreightcc.DataPropertyName = "filenofreight"
        filenofreightcc.HeaderText = "File No."
        filenofreightcc.Name = "filenofreightcc"
        ' 
        ' Chargecc
        ' 
        Chargecc.DataPropertyName = "Charge"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        Chargecc.DefaultCellStyle = DataGridViewCellStyle17
        Chargecc.HeaderText = "Charge"
        Chargecc.Name = "Chargecc"
        ' 
        ' Unitcc
        ' 
        Unitcc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Unitcc.DataPropertyName = "Unit"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Unitcc.DefaultCellStyle = DataGridViewCellStyle13
        Unitcc.HeaderText = "Unit"
        Unitcc.Name = "Unitcc"
        Unitcc.Width = 54
        ' 
        ' kindcc
        ' 
        kindcc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        kindcc.DataPropertyName = "kind"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        kindcc.DefaultCellStyle = DataGridViewCellStyle15
        kindcc.HeaderText = "Kind"
        kindcc.Name = "kindcc"
        kindcc.Width = 57
        ' 
        ' Freightcc
        ' 
        Freightcc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Freightcc.DataPropertyName = "Freight"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        Freightcc.DefaultCellStyle = DataGridViewCellStyle23
        Freightcc.HeaderText = "Freight"
        Freightcc.Name = "Freightcc"
        Freightcc.Width = 70
        ' 
        ' Paytermcc
        ' 
        Paytermcc.DataPropertyName = "Payterm"
        Paytermcc.HeaderText = "Pay. Term"
        Paytermcc.Name = "Paytermcc"
        ' 
        ' FreightSalecc
        ' 
        FreightSalecc.DataPropertyName = "FreightSale"
        FreightSalecc.HeaderText = "Freight (Sale)"
        FreightSalecc.Name = "FreightSalecc"
        ' 
        ' paytermsalecc
        ' 
        paytermsalecc.DataPropertyName = "paytermsale"
        paytermsalecc.HeaderText = "Pay. Term Sale"
        paytermsalecc.Name = "paytermsalecc"
        ' 
        ' FreightSpecialcc
        ' 
        FreightSpecialcc.DataPropertyName = "FreightSpecial"
        FreightSpecialcc.HeaderText = "Freight Special"
        FreightSpecialcc.Name = "FreightSpecialcc"
        ' 
        ' PaytermSpecialcc
        ' 
        PaytermSpecialcc.DataPropertyName = "PaytermSpecial"
        PaytermSpecialcc.HeaderText = "Pay. Term Special"
        PaytermSpecialcc.Name = "PaytermSpecialcc"
        ' 
        ' commisioncuscc
        ' 
        commisioncuscc.DataPropertyName = "commisioncus"
        commisioncuscc.HeaderText = "Commision"
        commisioncuscc.Name = "commisioncuscc"
        ' 
        ' taxcc
        ' 
        taxcc.DataPropertyName = "tax"
        taxcc.HeaderText = "Tax"
        taxcc.Name = "taxcc"
        ' 
        ' remaincc
        ' 
        remaincc.DataPropertyName = "remain"
        remaincc.HeaderText = "Remain"
        remaincc.Name = "remaincc"
        ' 
        ' ServiceTermPOLcc
        ' 
        ServiceTermPOLcc.DataPropertyName = "ServiceTermPOL"
        ServiceTermPOLcc.HeaderText = "Ser. term (POL)"
        ServiceTermPOLcc.Name = "ServiceTermPOLcc"
        ' 
        ' ServiceTermPODcc
        ' 
        ServiceTermPODcc.DataPropertyName = "ServiceTermPOD"
        ServiceTermPODcc.HeaderText = "Ser. Term (POD)"
        ServiceTermPODcc.Name = "ServiceTermPODcc"
        ' 
        ' Notecc
        ' 
        Notecc.DataPropertyName = "Note"
        Notecc.HeaderText = "Note"
        Notecc.Name = "Notecc"
        ' 
        ' Remarkscc
        ' 
        Remarkscc.DataPropertyName = "Remarks"
        Remarkscc.HeaderText = "RemarksSurcharge"
        Remarkscc.Name = "Remarkscc"
        ' 
        ' userupdatetarrifcc
        ' 
        userupdatetarrifcc.DataPropertyName = "userupdatetarrif"
        userupdatetarrifcc.HeaderText = "UserTarrif"
        userupdatetarrifcc.Name = "userupdatetarrifcc"
        ' 
        ' DateUpdatetarrifcc
        ' 
        DateUpdatetarrifcc.DataPropertyName = "DateUpdatetarrif"
        DateUpdatetarrifcc.HeaderText = "DataTarrif"
        DateUpdatetarrifcc.Name = "DateUpdatetarrifcc"
        ' 
        ' userupdatesalecc
        ' 
        userupdatesalecc.DataPropertyName = "userupdatesale"
        userupdatesalecc.HeaderText = "UserSale"
        userupdatesalecc.Name = "userupdatesalecc"
        ' 
        ' dateupdatesalecc
        ' 
        dateupdatesalecc.DataPropertyName = "dateupdatesale"
        dateupdatesalecc.HeaderText = "DateSale"
        dateupdatesalecc.Name = "dateupdatesalecc"
        ' 
        ' UserUpdateSpecialcc
        ' 
        UserUpdateSpecialcc.DataPropertyName = "UserUpdateSpecial"
        UserUpdateSpecialcc.HeaderText = "User Special"
        UserUpdateSpecialcc.Name = "UserUpdateSpecialcc"
        ' 
        ' dateupdatespecialcc
        ' 
        dateupdatespecialcc.DataPropertyName = "dateupdatespecial"
        dateupdatespecialcc.HeaderText = "Date Special"
        dateupdatespecialcc.Name = "dateupdatespecialcc"
        ' 
        ' Continuedcc
        ' 
        Continuedcc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Continuedcc.DataPropertyName = "Continued"
        Continuedcc.HeaderText = "Continued"
        Continuedcc.Name = "Continuedcc"
        Continuedcc.Visible = False
        ' 
        ' Editablecc
        ' 
        Editablecc.DataPropertyName = "Editable"
        Editablecc.HeaderText = "Editable"
        Editablecc.Name = "Editablecc"
        Editablecc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Editablecc.Visible = False
        Editablecc.Width = 59
        ' 
        ' Approvecc
        ' 
        Approvecc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Approvecc.DataPropertyName = "Approve"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.NullValue = False
        Approvecc.DefaultCellStyle = DataGridViewCellStyle24
        Approvecc.HeaderText = "Approve"
        Approvecc.Name = "Approvecc"
        Approvecc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Approvecc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Approvecc.ToolTipText = "Duyệt"
        Approvecc.Width = 76
        ' 
        ' UserIdcc
        ' 
        UserIdcc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        UserIdcc.DataPropertyName = "UserId"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
        UserIdcc.DefaultCellStyle = DataGridViewCellStyle36
        UserIdcc.HeaderText = "User Update"
        UserIdcc.Name = "UserIdcc"
        UserIdcc.ToolTipText = "Ngừuơi Cập Nhật"
        UserIdcc.Width = 93
        ' 
        ' UpdateTimecc
        ' 
        UpdateTimecc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        UpdateTimecc.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.White
        UpdateTimecc.DefaultCellStyle = DataGridViewCellStyle37
        UpdateTimecc.HeaderText = "Date Update"
        UpdateTimecc.Name = "UpdateTimecc"
        UpdateTimecc.ToolTipText = "Ngày Cập Nhật"
        UpdateTimecc.Width = 5
        ' 
        ' GroupBox5
        ' 
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.txtCCMBL)
        Me.GroupBox5.Controls.Add(Me.chkCCCollect)
        Me.GroupBox5.Controls.Add(Me.chkCCdathanhtoan)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.txtCCSohoadon)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.txtCCNguoi)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.txtCCThanhtien)
        Me.GroupBox5.Controls.Add(Me.txtCCTigia)
        Me.GroupBox5.Controls.Add(Me.txtCCLoaitien)
        Me.GroupBox5.Controls.Add(Me.Label46)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.txtCCSotien)
        Me.GroupBox5.Controls.Add(Me.cmdCCCancel)
        Me.GroupBox5.Controls.Add(Me.cmdCCOK)
        Me.GroupBox5.Location = New System.Drawing.Point(20, 267)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(461, 129)
        Me.GroupBox5.TabIndex = 81
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Công nợ Commission Cus."
        ' 
        ' Label42
        ' 
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 13)
        Me.Label42.TabIndex = 49
        Me.Label42.Text = "Số MBL :"
        ' 
        ' txtCCMBL
        ' 
        Me.txtCCMBL.AcceptsReturn = True
        Me.txtCCMBL.Location = New System.Drawing.Point(71, 16)
        Me.txtCCMBL.Name = "txtCCMBL"
        Me.txtCCMBL.Size = New System.Drawing.Size(384, 20)
        Me.txtCCMBL.TabIndex = 50
        ' 
        ' chkCCCollect
        ' 
        Me.chkCCCollect.AutoSize = True
        Me.chkCCCollect.Location = New System.Drawing.Point(264, 99)
        Me.chkCCCollect.Name = "chkCCCollect"
        Me.chkCCCollect.Size = New System.Drawing.Size(44, 17)
        Me.chkCCCollect.TabIndex = 48
        Me.chkCCCollect.Text = "Col."
        Me.ToolTip1.SetToolTip(Me.chkCCCollect, "check Collect")
        Me.chkCCCollect.UseVisualStyleBackColor = True
        ' 
        ' chkCCdathanhtoan
        ' 
        Me.chkCCdathanhtoan.AutoSize = True
        Me.chkCCdathanhtoan.Location = New System.Drawing.Point(243, 100)
        Me.chkCCdathanhtoan.Name = "chkCCdathanhtoan"
        Me.chkCCdathanhtoan.Size = New System.Drawing.Size(15, 14)
        Me.chkCCdathanhtoan.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.chkCCdathanhtoan, "Check thanh toán")
        Me.chkCCdathanhtoan.UseVisualStyleBackColor = True
        ' 
        ' Label43
        ' 
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(20, 100)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(45, 13)
        Me.Label43.TabIndex = 44
        Me.Label43.Text = "Số HĐ :"
        ' 
        ' txtCCSohoadon
        ' 
        Me.txtCCSohoadon.AcceptsReturn = True
        Me.txtCCSohoadon.Location = New System.Drawing.Point(71, 97)
        Me.txtCCSohoadon.Name = "txtCCSohoadon"
        Me.txtCCSohoadon.Size = New System.Drawing.Size(164, 20)
        Me.txtCCSohoadon.TabIndex = 44
        ' 
        ' Label44
        ' 
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(238, 70)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 13)
        Me.Label44.TabIndex = 42
        Me.Label44.Text = "Người TT :"
        ' 
        ' txtCCNguoi
        ' 
        Me.txtCCNguoi.Location = New System.Drawing.Point(304, 67)
        Me.txtCCNguoi.Name = "txtCCNguoi"
        Me.txtCCNguoi.Size = New System.Drawing.Size(151, 20)
        Me.txtCCNguoi.TabIndex = 43
        ' 
        ' Label45
        ' 
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(-1, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(64, 13)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "Thành tiền :"
        ' 
        ' txtCCThanhtien
        ' 
        Me.txtCCThanhtien.Location = New System.Drawing.Point(71, 70)
        Me.txtCCThanhtien.Name = "txtCCThanhtien"
        Me.txtCCThanhtien.Size = New System.Drawing.Size(164, 20)
        Me.txtCCThanhtien.TabIndex = 42
        ' 
        ' txtCCTigia
        ' 
        Me.txtCCTigia.BackColor = System.Drawing.Color.White
        Me.txtCCTigia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCCTigia.Location = New System.Drawing.Point(390, 40)
        Me.txtCCTigia.Name = "txtCCTigia"
        Me.txtCCTigia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCCTigia.Size = New System.Drawing.Size(65, 20)
        Me.txtCCTigia.TabIndex = 41
        ' 
        ' txtCCLoaitien
        ' 
        Me.txtCCLoaitien.BackColor = System.Drawing.Color.White
        Me.txtCCLoaitien.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCCLoaitien.Location = New System.Drawing.Point(303, 40)
        Me.txtCCLoaitien.MaxLength = 3
        Me.txtCCLoaitien.Name = "txtCCLoaitien"
        Me.txtCCLoaitien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCCLoaitien.Size = New System.Drawing.Size(34, 20)
        Me.txtCCLoaitien.TabIndex = 40
        ' 
        ' Label46
        ' 
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(18, 46)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(46, 13)
        Me.Label46.TabIndex = 38
        Me.Label46.Text = "Số tiền :"
        ' 
        ' Label47
        ' 
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(241, 43)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 13)
        Me.Label47.TabIndex = 38
        Me.Label47.Text = "Loại tiền :"
        ' 
        ' Label48
        ' 
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(346, 43)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 13)
        Me.Label48.TabIndex = 38
        Me.Label48.Text = "Tỉ giá :"
        ' 
        ' txtCCSotien
        ' 
        Me.txtCCSotien.Location = New System.Drawing.Point(71, 43)
        Me.txtCCSotien.Name = "txtCCSotien"
        Me.txtCCSotien.Size = New System.Drawing.Size(164, 20)
        Me.txtCCSotien.TabIndex = 39
        ' 
        ' cmdCCCancel
        ' 
        Me.cmdCCCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCCCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCCCancel.Location = New System.Drawing.Point(403, 100)
        Me.cmdCCCancel.Name = "cmdCCCancel"
        Me.cmdCCCancel.Size = New System.Drawing.Size(52, 23)
        Me.cmdCCCancel.TabIndex = 47
        Me.cmdCCCancel.Text = "Cancel"
        Me.cmdCCCancel.UseVisualStyleBackColor = True
        ' 
        ' cmdCCOK
        ' 
        Me.cmdCCOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCCOK.ForeColor = System.Drawing.Color.Navy
        Me.cmdCCOK.Location = New System.Drawing.Point(357, 100)
        Me.cmdCCOK.Name = "cmdCCOK"
        Me.cmdCCOK.Size = New System.Drawing.Size(40, 23)
        Me.cmdCCOK.TabIndex = 46
        Me.cmdCCOK.Text = "OK"
        Me.cmdCCOK.UseVisualStyleBackColor = True
        ' 
        ' txtCCUSD
        ' 
        Me.txtCCUSD.ForeColor = System.Drawing.Color.Maroon
        Me.txtCCUSD.Location = New System.Drawing.Point(49, 243)
        Me.txtCCUSD.Name = "txtCCUSD"
        Me.txtCCUSD.ReadOnly = True
        Me.txtCCUSD.Size = New System.Drawing.Size(189, 20)
        Me.txtCCUSD.TabIndex = 79
        ' 
        ' dgdCongnoCC
        ' 
        Me.dgdCongnoCC.AllowUserToAddRows = False
        Me.dgdCongnoCC.AllowUserToDeleteRows = False
        Me.dgdCongnoCC.AllowUserToResizeRows = False
        Me.dgdCongnoCC.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoCC.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgdCongnoCC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        With Me.dgdCongnoCC.Columns
            .AddRange(New System.Windows.Forms.DataGridViewColumn() {CongnoCommissionCusID, CCcontaineroutboundnotifyid, _
                CCbl_no, CCsotien, CCloaitiente, CCtigia, CCngay, CCsohoadon, CCCollect, CCdathanhtoan, CCnguoi, _
                ccContinued, ccEditable, ccApprove, ccUserupdate, ccUpdateTime})
        End With
        Me.dgdCongnoCC.ContextMenuStrip = ctxCC
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCongnoCC.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgdCongnoCC.Location = New System.Drawing.Point(17, 6)
        Me.dgdCongnoCC.Name = "dgdCongnoCC"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCongnoCC.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgdCongnoCC.Size = New System.Drawing.Size(464, 230)
        Me.dgdCongnoCC.TabIndex = 78

        CongnoCommissionCusID.DataPropertyName = "CongnoCommissionCusID"
        CongnoCommissionCusID.HeaderText = "CongnoCommissionCusID"
        CongnoCommissionCusID.Name = "CongnoCommissionCusID"
        CongnoCommissionCusID.Visible = False
        ' 
        ' CCcontaineroutboundnotifyid
        ' 
        CCcontaineroutboundnotifyid.DataPropertyName = "containeroutboundnotifyid"
        CCcontaineroutboundnotifyid.HeaderText = "containerOutBoundNoifyID"
        CCcontaineroutboundnotifyid.Name = "CCcontaineroutboundnotifyid"
        CCcontaineroutboundnotifyid.Visible = False
        ' 
        ' CCbl_no
        ' 
        CCbl_no.DataPropertyName = "bl_no"
        CCbl_no.HeaderText = "MBL_No"
        CCbl_no.Name = "CCbl_no"
        ' 
        ' CCsotien
        ' 
        CCsotien.DataPropertyName = "sotien"
        CCsotien.HeaderText = "Số tiền"
        CCsotien.Name = "CCsotien"
        ' 
        ' CCloaitiente
        ' 
        CCloaitiente.DataPropertyName = "loaitiente"
        CCloaitiente.HeaderText = "Loại tiền tệ"
        CCloaitiente.Name = "CCloaitiente"
        ' 
        ' CCtigia
        ' 
        CCtigia.DataPropertyName = "tigia"
        CCtigia.HeaderText = "Tỉ giá"
        CCtigia.Name = "CCtigia"
        ' 
        ' CCngay
        ' 
        CCngay.DataPropertyName = "ngay"
        CCngay.HeaderText = "Ngay "
        CCngay.Name = "CCngay"
        ' 
        ' CCsohoadon
        ' 
        CCsohoadon.DataPropertyName = "sohoadon"
        CCsohoadon.HeaderText = "Số Hóa đơn"
        CCsohoadon.Name = "CCsohoadon"
        ' 
        ' CCCollect
        ' 
        CCCollect.DataPropertyName = "Collect"
        CCCollect.HeaderText = "Collect"
        CCCollect.Name = "CCCollect"
        ' 
        ' CCdathanhtoan
        ' 
        CCdathanhtoan.DataPropertyName = "dathanhtoan"
        CCdathanhtoan.HeaderText = "Đã thanh toán"
        CCdathanhtoan.Name = "CCdathanhtoan"
        ' 
        ' CCnguoi
        ' 
        CCnguoi.DataPropertyName = "nguoi"
        CCnguoi.HeaderText = "Người thanh toán"
        CCnguoi.Name = "CCnguoi"
        ' 
        ' ccContinued
        ' 
        ccContinued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        ccContinued.DataPropertyName = "Continued"
        ccContinued.HeaderText = "Continued"
        ccContinued.Name = "ccContinued"
        ccContinued.Width = 88
        ' 
        ' ccEditable
        ' 
        ccEditable.DataPropertyName = "Editable"
        ccEditable.HeaderText = "Editable"
        ccEditable.Name = "ccEditable"
        ccEditable.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ccEditable.Visible = False
        ccEditable.Width = 59
        ' 
        ' ccApprove
        ' 
        ccApprove.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        ccApprove.DataPropertyName = "Approve"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle30.NullValue = False
        ccApprove.DefaultCellStyle = DataGridViewCellStyle30
        ccApprove.HeaderText = "Approve"
        ccApprove.Name = "ccApprove"
        ccApprove.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ccApprove.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ccApprove.ToolTipText = "Duyệt"
        ccApprove.Visible = False
        ' 
        ' ccUserupdate
        ' 
        ccUserupdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        ccUserupdate.DataPropertyName = "Userupdate"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.White
        ccUserupdate.DefaultCellStyle = DataGridViewCellStyle31
        ccUserupdate.HeaderText = "User Update"
        ccUserupdate.Name = "ccUserupdate"
        ccUserupdate.ToolTipText = "Ngừuơi Cập Nhật"
        ccUserupdate.Width = 93
        ' 
        ' ccUpdateTime
        ' 
        ccUpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        ccUpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.White
        ccUpdateTime.DefaultCellStyle = DataGridViewCellStyle32
        ccUpdateTime.HeaderText = "Date Update"
        ccUpdateTime.Name = "ccUpdateTime"
        ccUpdateTime.ToolTipText = "Ngày Cập Nhật"
        ccUpdateTime.Width = 5
        ' 
        ' ctxCC
        ' 
        ctxCC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {AddToolStripMenuItem4, EditToolStripMenuItem4, DeleteToolStripMenuItem4})
        ctxCC.Name = "ctxCC"
        ctxCC.Size = New System.Drawing.Size(117, 70)
        ' 
        ' AddToolStripMenuItem4
        ' 
        AddToolStripMenuItem4.Name = "AddToolStripMenuItem4"
        AddToolStripMenuItem4.Size = New System.Drawing.Size(116, 22)
        AddToolStripMenuItem4.Text = "Add"
        ' 
        ' EditToolStripMenuItem4
        ' 
        EditToolStripMenuItem4.Name = "EditToolStripMenuItem4"
        EditToolStripMenuItem4.Size = New System.Drawing.Size(116, 22)
        EditToolStripMenuItem4.Text = "Edit"
        ' 
        ' DeleteToolStripMenuItem4
        ' 
        DeleteToolStripMenuItem4.Name = "DeleteToolStripMenuItem4"
        DeleteToolStripMenuItem4.Size = New System.Drawing.Size(116, 22)
        DeleteToolStripMenuItem4.Text = "Delete"
        ' 
        ' cmdCCExit
        ' 
        Me.cmdCCExit.Location = New System.Drawing.Point(496, 367)
        Me.cmdCCExit.Name = "cmdCCExit"
        Me.cmdCCExit.Size = New System.Drawing.Size(45, 23)
        Me.cmdCCExit.TabIndex = 82
        Me.cmdCCExit.Text = "Exit"
        Me.cmdCCExit.UseVisualStyleBackColor = True
        ' 
        ' TabPage4
        ' 
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.txtCongnoCSVND)
        Me.TabPage4.Controls.Add(Me.txtCongnoCSUSD)
        Me.TabPage4.Controls.Add(Me.dgdCongnoCS)
        Me.TabPage4.Controls.Add(Me.dgdViewCS)
        Me.TabPage4.Controls.Add(Me.cmdCSExit)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(995, 402)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Công nợ Commission Sale"
        Me.TabPage4.UseVisualStyleBackColor = True

        ' 
        ' GroupBox4
        ' 
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtCSMBL)
        Me.GroupBox4.Controls.Add(Me.chkCSCollect)
        Me.GroupBox4.Controls.Add(Me.chkCSdathanhtoan)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtCSsohoadon)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.txtCSnguoi)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.txtCSThanhtien)
        Me.GroupBox4.Controls.Add(Me.txtCSTigia)
        Me.GroupBox4.Controls.Add(Me.txtCSLoaitien)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.txtCSSotien)
        Me.GroupBox4.Controls.Add(Me.cmdCSCancel)
        Me.GroupBox4.Controls.Add(Me.cmdCSOK)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 267)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(461, 129)
        Me.GroupBox4.TabIndex = 75
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Công nợ Hãng tàu"
        ' 
        ' Label18
        ' 
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "Số MBL :"
        ' 
        ' txtCSMBL
        ' 
        Me.txtCSMBL.AcceptsReturn = True
        Me.txtCSMBL.Location = New System.Drawing.Point(71, 16)
        Me.txtCSMBL.Name = "txtCSMBL"
        Me.txtCSMBL.Size = New System.Drawing.Size(384, 20)
        Me.txtCSMBL.TabIndex = 50
        ' 
        ' chkCSCollect
        ' 
        Me.chkCSCollect.AutoSize = True
        Me.chkCSCollect.Location = New System.Drawing.Point(264, 99)
        Me.chkCSCollect.Name = "chkCSCollect"
        Me.chkCSCollect.Size = New System.Drawing.Size(44, 17)
        Me.chkCSCollect.TabIndex = 48
        Me.chkCSCollect.Text = "Col."
        Me.ToolTip1.SetToolTip(Me.chkCSCollect, "check Collect")
        Me.chkCSCollect.UseVisualStyleBackColor = True
        ' 
        ' chkCSdathanhtoan
        ' 
        Me.chkCSdathanhtoan.AutoSize = True
        Me.chkCSdathanhtoan.Location = New System.Drawing.Point(243, 100)
        Me.chkCSdathanhtoan.Name = "chkCSdathanhtoan"
        Me.chkCSdathanhtoan.Size = New System.Drawing.Size(15, 14)
        Me.chkCSdathanhtoan.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.chkCSdathanhtoan, "Check thanh toán")
        Me.chkCSdathanhtoan.UseVisualStyleBackColor = True
        ' 
        ' Label19
        ' 
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "Số HĐ :"
        ' 
        ' txtCSsohoadon
        ' 
        Me.txtCSsohoadon.AcceptsReturn = True
        Me.txtCSsohoadon.Location = New System.Drawing.Point(71, 97)
        Me.txtCSsohoadon.Name = "txtCSsohoadon"
        Me.txtCSsohoadon.Size = New System.Drawing.Size(164, 20)
        Me.txtCSsohoadon.TabIndex = 44
        ' 
        ' Label37
        ' 
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(238, 70)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 13)
        Me.Label37.TabIndex = 42
        Me.Label37.Text = "Người TT :"
        ' 
        ' txtCSnguoi
        ' 
        Me.txtCSnguoi.Location = New System.Drawing.Point(304, 67)
        Me.txtCSnguoi.Name = "txtCSnguoi"
        Me.txtCSnguoi.Size = New System.Drawing.Size(151, 20)
        Me.txtCSnguoi.TabIndex = 43
        ' 
        ' Label38
        ' 
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(-1, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 13)
        Me.Label38.TabIndex = 40
        Me.Label38.Text = "Thành tiền :"
        ' 
        ' txtCSThanhtien
        ' 
        Me.txtCSThanhtien.Location = New System.Drawing.Point(71, 70)
        Me.txtCSThanhtien.Name = "txtCSThanhtien"
        Me.txtCSThanhtien.Size = New System.Drawing.Size(164, 20)
        Me.txtCSThanhtien.TabIndex = 42
        ' 
        ' txtCSTigia
        ' 
        Me.txtCSTigia.BackColor = System.Drawing.Color.White
        Me.txtCSTigia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCSTigia.Location = New System.Drawing.Point(390, 40)
        Me.txtCSTigia.Name = "txtCSTigia"
        Me.txtCSTigia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCSTigia.Size = New System.Drawing.Size(65, 20)
        Me.txtCSTigia.TabIndex = 41
        ' 
        ' txtCSLoaitien
        ' 
        Me.txtCSLoaitien.BackColor = System.Drawing.Color.White
        Me.txtCSLoaitien.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCSLoaitien.Location = New System.Drawing.Point(303, 40)
        Me.txtCSLoaitien.MaxLength = 3
        Me.txtCSLoaitien.Name = "txtCSLoaitien"
        Me.txtCSLoaitien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCSLoaitien.Size = New System.Drawing.Size(34, 20)
        Me.txtCSLoaitien.TabIndex = 40
        ' 
        ' Label39
        ' 
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(18, 46)
        Me.Label39.Name = "Label39"

    End Sub

End Class

Partial Class frmOutbound
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cbocuscredit.Location = New System.Drawing.Point(13, 280)
        Me.cbocuscredit.Name = "cbocuscredit"
        Me.cbocuscredit.Size = New System.Drawing.Size(137, 21)
        Me.cbocuscredit.TabIndex = 0
        Me.cboitemcredit.DropDownWidth = 500
        Me.cboitemcredit.FormattingEnabled = True
        Me.cboitemcredit.Location = New System.Drawing.Point(154, 279)
        Me.cboitemcredit.Name = "cboitemcredit"
        Me.cboitemcredit.Size = New System.Drawing.Size(134, 21)
        Me.cboitemcredit.TabIndex = 1
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(387, 309)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(55, 13)
        Me.Label256.TabIndex = 519
        Me.Label256.Text = "Remarks :"
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(848, 259)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(66, 13)
        Me.Label257.TabIndex = 518
        Me.Label257.Text = "Price (VND):"
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(684, 260)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(31, 13)
        Me.Label258.TabIndex = 517
        Me.Label258.Text = "Tax :"
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(447, 260)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(73, 13)
        Me.Label259.TabIndex = 516
        Me.Label259.Text = "Price no Tax :"
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(318, 260)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(26, 13)
        Me.Label260.TabIndex = 513
        Me.Label260.Text = "Unit"
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(291, 260)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(29, 13)
        Me.Label261.TabIndex = 512
        Me.Label261.Text = "Curr."
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(151, 260)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(46, 13)
        Me.Label262.TabIndex = 511
        Me.Label262.Text = "Charges"
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(13, 260)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(33, 13)
        Me.Label263.TabIndex = 498
        Me.Label263.Text = "Client"
        '
        'dgdCreditGrid
        '
        Me.dgdCreditGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCreditGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCreditGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.debitcreditid_credit, Me.serviceClientID_credit, Me.clientID_credit, Me.company_credit, Me.chargesID_credit, Me.paxcredit, Me.ngayphatsinhphiCredit, Me.nhanvientheodoiCredit, Me.Item_credit, Me.currency_credit, Me.containertype_credit, Me.quantity_credit, Me.unitprice_credit, Me.pricetruocthue_credit, Me.tigia_credit, Me.pricenotaxvnd_credit, Me.taxprice_credit, Me.pricethue_credit, Me.price_credit, Me.voanocredit, Me.kindofserviceCredit, Me.visafeeReceiptNoCredit, Me.note_credit, Me.paycheck_credit, Me.Os_credit, Me.ngay_credit, Me.ngayhoadon_credit, Me.discountCredit, Me.Approvecredit, Me.userupdatecredit, Me.dateupdatecredit})
        Me.dgdCreditGrid.ContextMenuStrip = Me.ContextMenuStrip5
        Me.dgdCreditGrid.Location = New System.Drawing.Point(8, 32)
        Me.dgdCreditGrid.Name = "dgdCreditGrid"
        Me.dgdCreditGrid.Size = New System.Drawing.Size(970, 185)
        Me.dgdCreditGrid.TabIndex = 497
        '
        'debitcreditid_credit
        '
        Me.debitcreditid_credit.DataPropertyName = "debitcreditid"
        Me.debitcreditid_credit.HeaderText = "debitcreditid"
        Me.debitcreditid_credit.Name = "debitcreditid_credit"
        Me.debitcreditid_credit.Visible = False
        '
        'serviceClientID_credit
        '
        Me.serviceClientID_credit.DataPropertyName = "serviceClientID"
        Me.serviceClientID_credit.HeaderText = "serviceClientID"
        Me.serviceClientID_credit.Name = "serviceClientID_credit"
        Me.serviceClientID_credit.Visible = False
        '
        'clientID_credit
        '
        Me.clientID_credit.DataPropertyName = "ClientID"
        Me.clientID_credit.HeaderText = "clientID"
        Me.clientID_credit.Name = "clientID_credit"
        Me.clientID_credit.Visible = False
        '
        'company_credit
        '
        Me.company_credit.DataPropertyName = "company"
        Me.company_credit.HeaderText = "Client"
        Me.company_credit.Name = "company_credit"
        '
        'chargesID_credit
        '
        Me.chargesID_credit.DataPropertyName = "chargesID"
        Me.chargesID_credit.HeaderText = "chargesID"
        Me.chargesID_credit.Name = "chargesID_credit"
        Me.chargesID_credit.Visible = False
        '
        'paxcredit
        '
        Me.paxcredit.DataPropertyName = "pax"
        Me.paxcredit.HeaderText = "Pax"
        Me.paxcredit.Name = "paxcredit"
        '
        'ngayphatsinhphiCredit
        '
        Me.ngayphatsinhphiCredit.DataPropertyName = "ngayphatsinhphi"
        Me.ngayphatsinhphiCredit.HeaderText = "Ngày phát sinh phí"
        Me.ngayphatsinhphiCredit.Name = "ngayphatsinhphiCredit"
        '
        'nhanvientheodoiCredit
        '
        Me.nhanvientheodoiCredit.DataPropertyName = "nhanvientheodoi"
        Me.nhanvientheodoiCredit.HeaderText = "Nhân viên phu trách"
        Me.nhanvientheodoiCredit.Name = "nhanvientheodoiCredit"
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
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.unitprice_credit.DefaultCellStyle = DataGridViewCellStyle41
        Me.unitprice_credit.HeaderText = "Unit price"
        Me.unitprice_credit.Name = "unitprice_credit"
        '
        'pricetruocthue_credit
        '
        Me.pricetruocthue_credit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "N2"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.pricetruocthue_credit.DefaultCellStyle = DataGridViewCellStyle42
        Me.pricetruocthue_credit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_credit.Name = "pricetruocthue_credit"
        '
        'tigia_credit
        '
        Me.tigia_credit.DataPropertyName = "tigia"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.tigia_credit.DefaultCellStyle = DataGridViewCellStyle43
        Me.tigia_credit.HeaderText = "Ex."
        Me.tigia_credit.Name = "tigia_credit"
        '
        'pricenotaxvnd_credit
        '
        Me.pricenotaxvnd_credit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.pricenotaxvnd_credit.DefaultCellStyle = DataGridViewCellStyle44
        Me.pricenotaxvnd_credit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_credit.Name = "pricenotaxvnd_credit"
        '
        'taxprice_credit
        '
        Me.taxprice_credit.DataPropertyName = "taxprice"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.taxprice_credit.DefaultCellStyle = DataGridViewCellStyle45
        Me.taxprice_credit.HeaderText = "Tax"
        Me.taxprice_credit.Name = "taxprice_credit"
        '
        'pricethue_credit
        '
        Me.pricethue_credit.DataPropertyName = "pricethue"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.pricethue_credit.DefaultCellStyle = DataGridViewCellStyle46
        Me.pricethue_credit.HeaderText = "Price (Tax)"
        Me.pricethue_credit.Name = "pricethue_credit"
        '
        'price_credit
        '
        Me.price_credit.DataPropertyName = "price"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.price_credit.DefaultCellStyle = DataGridViewCellStyle47
        Me.price_credit.HeaderText = "Price"
        Me.price_credit.Name = "price_credit"
        '
        'voanocredit
        '
        Me.voanocredit.DataPropertyName = "voano"
        Me.voanocredit.HeaderText = "VOA"
        Me.voanocredit.Name = "voanocredit"
        '
        'kindofserviceCredit
        '
        Me.kindofserviceCredit.DataPropertyName = "kindofservice"
        Me.kindofserviceCredit.HeaderText = "Kind of Service"
        Me.kindofserviceCredit.Name = "kindofserviceCredit"
        '
        'visafeeReceiptNoCredit
        '
        Me.visafeeReceiptNoCredit.DataPropertyName = "visafeeReceiptNo"
        Me.visafeeReceiptNoCredit.HeaderText = "Visa fee Receipt No"
        Me.visafeeReceiptNoCredit.Name = "visafeeReceiptNoCredit"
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
        Me.Os_credit.HeaderText = "(chi hộ)"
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
        'discountCredit
        '
        Me.discountCredit.DataPropertyName = "discount"
        Me.discountCredit.HeaderText = "Discount"
        Me.discountCredit.Name = "discountCredit"
        '
        'Approvecredit
        '
        Me.Approvecredit.DataPropertyName = "approve"
        Me.Approvecredit.HeaderText = "Approve"
        Me.Approvecredit.Name = "Approvecredit"
        Me.Approvecredit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approvecredit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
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
        Me.dateupdatecredit.HeaderText = "Date update"
        Me.dateupdatecredit.Name = "dateupdatecredit"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Button6)
        Me.TabPage14.Controls.Add(Me.cbopax)
        Me.TabPage14.Controls.Add(Me.txtngaypsPhi)
        Me.TabPage14.Controls.Add(Me.Label66)
        Me.TabPage14.Controls.Add(Me.txtDiscountVND)
        Me.TabPage14.Controls.Add(Me.chkshowusd)
        Me.TabPage14.Controls.Add(Me.chkmanual)
        Me.TabPage14.Controls.Add(Me.Label65)
        Me.TabPage14.Controls.Add(Me.txtvisafeeReceiptNo)
        Me.TabPage14.Controls.Add(Me.Label64)
        Me.TabPage14.Controls.Add(Me.txtKindofservice)
        Me.TabPage14.Controls.Add(Me.Label63)
        Me.TabPage14.Controls.Add(Me.txtVOANo)
        Me.TabPage14.Controls.Add(Me.Label25)
        Me.TabPage14.Controls.Add(Me.txtNhanvienphutrach)
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.Label23)
        Me.TabPage14.Controls.Add(Me.txtpax)
        Me.TabPage14.Controls.Add(Me.Label169)
        Me.TabPage14.Controls.Add(Me.txtsumSelect)
        Me.TabPage14.Controls.Add(Me.txtNoDebit)
        Me.TabPage14.Controls.Add(Me.txtpricenotaxvnddebit)
        Me.TabPage14.Controls.Add(Me.txtinvoicenodebit)
        Me.TabPage14.Controls.Add(Me.txtinvoicedebit)
        Me.TabPage14.Controls.Add(Me.txtpricetaxdebit)
        Me.TabPage14.Controls.Add(Me.txtexdebit)
        Me.TabPage14.Controls.Add(Me.txtunitpricedebit)
        Me.TabPage14.Controls.Add(Me.txtquantitydebit)
        Me.TabPage14.Controls.Add(Me.txtremarksdebit)
        Me.TabPage14.Controls.Add(Me.txtpricedebit)
        Me.TabPage14.Controls.Add(Me.txttaxdebit)
        Me.TabPage14.Controls.Add(Me.txtunitdebit)
        Me.TabPage14.Controls.Add(Me.txtpricenotaxdebit)
        Me.TabPage14.Controls.Add(Me.txtcurrdebit)
        Me.TabPage14.Controls.Add(Me.Label48)
        Me.TabPage14.Controls.Add(Me.Label246)
        Me.TabPage14.Controls.Add(Me.chkpaydebit)
        Me.TabPage14.Controls.Add(Me.Label245)
        Me.TabPage14.Controls.Add(Me.cmdcancel_debit)
        Me.TabPage14.Controls.Add(Me.cmdok_debit)
        Me.TabPage14.Controls.Add(Me.cmdnguocdebit)
        Me.TabPage14.Controls.Add(Me.Label230)
        Me.TabPage14.Controls.Add(Me.Label231)
        Me.TabPage14.Controls.Add(Me.Label232)
        Me.TabPage14.Controls.Add(Me.Label233)
        Me.TabPage14.Controls.Add(Me.chkosdebit)
        Me.TabPage14.Controls.Add(Me.Label234)
        Me.TabPage14.Controls.Add(Me.Label235)
        Me.TabPage14.Controls.Add(Me.Label236)
        Me.TabPage14.Controls.Add(Me.cbocusdebit)
        Me.TabPage14.Controls.Add(Me.cboitemdebit)
        Me.TabPage14.Controls.Add(Me.Label237)
        Me.TabPage14.Controls.Add(Me.Label238)
        Me.TabPage14.Controls.Add(Me.Label239)
        Me.TabPage14.Controls.Add(Me.Label240)
        Me.TabPage14.Controls.Add(Me.Label241)
        Me.TabPage14.Controls.Add(Me.Label242)
        Me.TabPage14.Controls.Add(Me.Label243)
        Me.TabPage14.Controls.Add(Me.Label244)
        Me.TabPage14.Controls.Add(Me.dgddebitGrid)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(989, 368)
        Me.TabPage14.TabIndex = 14
        Me.TabPage14.Text = "Chi tiết phải thu"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(267, 295)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(19, 23)
        Me.Button6.TabIndex = 605
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'cbopax
        '
        Me.cbopax.DropDownWidth = 400
        Me.cbopax.FormattingEnabled = True
        Me.cbopax.Location = New System.Drawing.Point(11, 296)
        Me.cbopax.Name = "cbopax"
        Me.cbopax.Size = New System.Drawing.Size(254, 21)
        Me.cbopax.TabIndex = 604
        '
        'txtngaypsPhi
        '
        Me.txtngaypsPhi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtngaypsPhi.Location = New System.Drawing.Point(201, 227)
        Me.txtngaypsPhi.Name = "txtngaypsPhi"
        Me.txtngaypsPhi.Size = New System.Drawing.Size(91, 20)
        Me.txtngaypsPhi.TabIndex = 603
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(845, 296)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 13)
        Me.Label66.TabIndex = 602
        Me.Label66.Text = "Discount :"
        '
        'txtDiscountVND
        '
        Me.txtDiscountVND.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiscountVND.BackColor = System.Drawing.Color.AliceBlue
        Me.txtDiscountVND.Location = New System.Drawing.Point(908, 293)
        Me.txtDiscountVND.Name = "txtDiscountVND"
        Me.txtDiscountVND.Size = New System.Drawing.Size(75, 20)
        Me.txtDiscountVND.TabIndex = 601
        '
        'chkshowusd
        '
        Me.chkshowusd.AutoSize = True
        Me.chkshowusd.Location = New System.Drawing.Point(542, 9)
        Me.chkshowusd.Name = "chkshowusd"
        Me.chkshowusd.Size = New System.Drawing.Size(83, 17)
        Me.chkshowusd.TabIndex = 600
        Me.chkshowusd.Text = "show (USD)"
        Me.chkshowusd.UseVisualStyleBackColor = True
        Me.chkshowusd.Visible = False
        '
        'chkmanual
        '
        Me.chkmanual.AutoSize = True
        Me.chkmanual.Location = New System.Drawing.Point(432, 9)
        Me.chkmanual.Name = "chkmanual"
        Me.chkmanual.Size = New System.Drawing.Size(87, 17)
        Me.chkmanual.TabIndex = 599
        Me.chkmanual.Text = "Manual input"
        Me.chkmanual.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(826, 210)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(93, 13)
        Me.Label65.TabIndex = 592
        Me.Label65.Text = "Visa Receipt No. :"
        '
        'txtvisafeeReceiptNo
        '
        Me.txtvisafeeReceiptNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtvisafeeReceiptNo.Location = New System.Drawing.Point(829, 226)
        Me.txtvisafeeReceiptNo.Name = "txtvisafeeReceiptNo"
        Me.txtvisafeeReceiptNo.Size = New System.Drawing.Size(154, 20)
        Me.txtvisafeeReceiptNo.TabIndex = 591
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(571, 211)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(49, 26)
        Me.Label64.TabIndex = 590
        Me.Label64.Text = "Kind of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Service :"
        '
        'txtKindofservice
        '
        Me.txtKindofservice.Location = New System.Drawing.Point(626, 207)
        Me.txtKindofservice.Multiline = True
        Me.txtKindofservice.Name = "txtKindofservice"
        Me.txtKindofservice.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtKindofservice.Size = New System.Drawing.Size(195, 40)
        Me.txtKindofservice.TabIndex = 589
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(480, 211)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 13)
        Me.Label63.TabIndex = 588
        Me.Label63.Text = "VOA No. :"
        '
        'txtVOANo
        '
        Me.txtVOANo.Location = New System.Drawing.Point(483, 227)
        Me.txtVOANo.Name = "txtVOANo"
        Me.txtVOANo.Size = New System.Drawing.Size(85, 20)
        Me.txtVOANo.TabIndex = 587
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(298, 211)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 13)
        Me.Label25.TabIndex = 586
        Me.Label25.Text = "Nhân viên phụ trách :"
        '
        'txtNhanvienphutrach
        '
        Me.txtNhanvienphutrach.Location = New System.Drawing.Point(298, 227)
        Me.txtNhanvienphutrach.Name = "txtNhanvienphutrach"
        Me.txtNhanvienphutrach.Size = New System.Drawing.Size(177, 20)
        Me.txtNhanvienphutrach.TabIndex = 585
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(202, 211)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 584
        Me.Label24.Text = "Ngày PS phí :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 210)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 582
        Me.Label23.Text = "Pax :"
        '
        'txtpax
        '
        Me.txtpax.Location = New System.Drawing.Point(43, 207)
        Me.txtpax.Multiline = True
        Me.txtpax.Name = "txtpax"
        Me.txtpax.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtpax.Size = New System.Drawing.Size(152, 40)
        Me.txtpax.TabIndex = 581
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(276, 9)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(37, 13)
        Me.Label169.TabIndex = 580
        Me.Label169.Text = "Sum..."
        '
        'txtsumSelect
        '
        Me.txtsumSelect.BackColor = System.Drawing.Color.Khaki
        Me.txtsumSelect.Location = New System.Drawing.Point(315, 6)
        Me.txtsumSelect.Name = "txtsumSelect"
        Me.txtsumSelect.Size = New System.Drawing.Size(100, 20)
        Me.txtsumSelect.TabIndex = 504
        '
        'txtNoDebit
        '
        Me.txtNoDebit.BackColor = System.Drawing.Color.PowderBlue
        Me.txtNoDebit.Location = New System.Drawing.Point(76, 6)
        Me.txtNoDebit.Name = "txtNoDebit"
        Me.txtNoDebit.Size = New System.Drawing.Size(189, 20)
        Me.txtNoDebit.TabIndex = 499
        '
        'txtpricenotaxvnddebit
        '
        Me.txtpricenotaxvnddebit.Location = New System.Drawing.Point(567, 273)
        Me.txtpricenotaxvnddebit.Name = "txtpricenotaxvnddebit"
        Me.txtpricenotaxvnddebit.Size = New System.Drawing.Size(109, 20)
        Me.txtpricenotaxvnddebit.TabIndex = 9
        '
        'txtinvoicenodebit
        '
        Me.txtinvoicenodebit.Location = New System.Drawing.Point(222, 341)
        Me.txtinvoicenodebit.Name = "txtinvoicenodebit"
        Me.txtinvoicenodebit.Size = New System.Drawing.Size(159, 20)
        Me.txtinvoicenodebit.TabIndex = 16
        '
        'txtinvoicedebit
        '
        Me.txtinvoicedebit.Location = New System.Drawing.Point(87, 342)
        Me.txtinvoicedebit.Name = "txtinvoicedebit"
        Me.txtinvoicedebit.Size = New System.Drawing.Size(126, 20)
        Me.txtinvoicedebit.TabIndex = 15
        '
        'txtpricetaxdebit
        '
        Me.txtpricetaxdebit.Location = New System.Drawing.Point(721, 272)
        Me.txtpricetaxdebit.Name = "txtpricetaxdebit"
        Me.txtpricetaxdebit.Size = New System.Drawing.Size(100, 20)
        Me.txtpricetaxdebit.TabIndex = 11
        '
        'txtexdebit
        '
        Me.txtexdebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtexdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexdebit.Location = New System.Drawing.Point(521, 272)
        Me.txtexdebit.Name = "txtexdebit"
        Me.txtexdebit.Size = New System.Drawing.Size(40, 20)
        Me.txtexdebit.TabIndex = 8
        Me.txtexdebit.Text = "1"
        '
        'txtunitpricedebit
        '
        Me.txtunitpricedebit.Location = New System.Drawing.Point(384, 273)
        Me.txtunitpricedebit.Name = "txtunitpricedebit"
        Me.txtunitpricedebit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricedebit.TabIndex = 5
        '
        'txtquantitydebit
        '
        Me.txtquantitydebit.Location = New System.Drawing.Point(352, 273)
        Me.txtquantitydebit.Name = "txtquantitydebit"
        Me.txtquantitydebit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitydebit.TabIndex = 4
        '
        'txtremarksdebit
        '
        Me.txtremarksdebit.Location = New System.Drawing.Point(448, 306)
        Me.txtremarksdebit.Multiline = True
        Me.txtremarksdebit.Name = "txtremarksdebit"
        Me.txtremarksdebit.Size = New System.Drawing.Size(373, 57)
        Me.txtremarksdebit.TabIndex = 17
        '
        'txtpricedebit
        '
        Me.txtpricedebit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpricedebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricedebit.Location = New System.Drawing.Point(847, 271)
        Me.txtpricedebit.Name = "txtpricedebit"
        Me.txtpricedebit.Size = New System.Drawing.Size(136, 20)
        Me.txtpricedebit.TabIndex = 12
        '
        'txttaxdebit
        '
        Me.txttaxdebit.BackColor = System.Drawing.Color.AliceBlue
        Me.txttaxdebit.Location = New System.Drawing.Point(682, 272)
        Me.txttaxdebit.Name = "txttaxdebit"
        Me.txttaxdebit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxdebit.TabIndex = 10
        '
        'txtunitdebit
        '
        Me.txtunitdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitdebit.Location = New System.Drawing.Point(319, 273)
        Me.txtunitdebit.Name = "txtunitdebit"
        Me.txtunitdebit.Size = New System.Drawing.Size(32, 20)
        Me.txtunitdebit.TabIndex = 3
        '
        'txtpricenotaxdebit
        '
        Me.txtpricenotaxdebit.Location = New System.Drawing.Point(448, 273)
        Me.txtpricenotaxdebit.Name = "txtpricenotaxdebit"
        Me.txtpricenotaxdebit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxdebit.TabIndex = 6
        '
        'txtcurrdebit
        '
        Me.txtcurrdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrdebit.Location = New System.Drawing.Point(288, 273)
        Me.txtcurrdebit.Name = "txtcurrdebit"
        Me.txtcurrdebit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrdebit.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(15, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 13)
        Me.Label48.TabIndex = 500
        Me.Label48.Text = "No. Debit :"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(554, 252)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(105, 13)
        Me.Label246.TabIndex = 458
        Me.Label246.Text = "Price no Tax (VND) :"
        '
        'chkpaydebit
        '
        Me.chkpaydebit.AutoSize = True
        Me.chkpaydebit.Location = New System.Drawing.Point(58, 348)
        Me.chkpaydebit.Name = "chkpaydebit"
        Me.chkpaydebit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaydebit.TabIndex = 14
        Me.chkpaydebit.UseVisualStyleBackColor = True
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(722, 253)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(64, 13)
        Me.Label245.TabIndex = 453
        Me.Label245.Text = "Price (Tax) :"
        '
        'cmdcancel_debit
        '
        Me.cmdcancel_debit.Location = New System.Drawing.Point(827, 319)
        Me.cmdcancel_debit.Name = "cmdcancel_debit"
        Me.cmdcancel_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_debit.TabIndex = 18
        Me.cmdcancel_debit.Text = "Cancel"
        Me.cmdcancel_debit.UseVisualStyleBackColor = True
        '
        'cmdok_debit
        '
        Me.cmdok_debit.Location = New System.Drawing.Point(908, 319)
        Me.cmdok_debit.Name = "cmdok_debit"
        Me.cmdok_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_debit.TabIndex = 19
        Me.cmdok_debit.Text = "Ok"
        Me.cmdok_debit.UseVisualStyleBackColor = True
        '
        'cmdnguocdebit
        '
        Me.cmdnguocdebit.Location = New System.Drawing.Point(824, 270)
        Me.cmdnguocdebit.Name = "cmdnguocdebit"
        Me.cmdnguocdebit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguocdebit.TabIndex = 7
        Me.cmdnguocdebit.Text = "<"
        Me.cmdnguocdebit.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(522, 253)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(28, 13)
        Me.Label230.TabIndex = 448
        Me.Label230.Text = "Exc."
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(221, 325)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(51, 13)
        Me.Label231.TabIndex = 447
        Me.Label231.Text = "Inv. No. :"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(84, 326)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(85, 13)
        Me.Label232.TabIndex = 446
        Me.Label232.Text = "Date Received :"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(14, 326)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(43, 13)
        Me.Label233.TabIndex = 445
        Me.Label233.Text = "(thu hộ)"
        '
        'chkosdebit
        '
        Me.chkosdebit.AutoSize = True
        Me.chkosdebit.Location = New System.Drawing.Point(34, 348)
        Me.chkosdebit.Name = "chkosdebit"
        Me.chkosdebit.Size = New System.Drawing.Size(15, 14)
        Me.chkosdebit.TabIndex = 13
        Me.chkosdebit.UseVisualStyleBackColor = True
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(55, 326)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(28, 13)
        Me.Label234.TabIndex = 444
        Me.Label234.Text = "Pay."
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(381, 254)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(59, 13)
        Me.Label235.TabIndex = 439
        Me.Label235.Text = "Unit Price :"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(350, 254)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(26, 13)
        Me.Label236.TabIndex = 438
        Me.Label236.Text = "Qty."
        '
        'cbocusdebit
        '
        Me.cbocusdebit.DropDownWidth = 400
        Me.cbocusdebit.FormattingEnabled = True
        Me.cbocusdebit.Location = New System.Drawing.Point(11, 274)
        Me.cbocusdebit.Name = "cbocusdebit"
        Me.cbocusdebit.Size = New System.Drawing.Size(137, 21)
        Me.cbocusdebit.TabIndex = 0
        '
        'cboitemdebit
        '
        Me.cboitemdebit.DropDownWidth = 500
        Me.cboitemdebit.FormattingEnabled = True
        Me.cboitemdebit.Location = New System.Drawing.Point(152, 273)
        Me.cboitemdebit.Name = "cboitemdebit"
        Me.cboitemdebit.Size = New System.Drawing.Size(134, 21)
        Me.cboitemdebit.TabIndex = 1
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(390, 306)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(55, 13)
        Me.Label237.TabIndex = 443
        Me.Label237.Text = "Remarks :"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(848, 252)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(66, 13)
        Me.Label238.TabIndex = 442
        Me.Label238.Text = "Price (VND):"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(684, 253)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(31, 13)
        Me.Label239.TabIndex = 441
        Me.Label239.Text = "Tax :"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(445, 254)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(73, 13)
        Me.Label240.TabIndex = 440
        Me.Label240.Text = "Price no Tax :"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(316, 254)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(26, 13)
        Me.Label241.TabIndex = 437
        Me.Label241.Text = "Unit"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(289, 254)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(29, 13)
        Me.Label242.TabIndex = 436
        Me.Label242.Text = "Curr."
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(149, 254)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(46, 13)
        Me.Label243.TabIndex = 435
        Me.Label243.Text = "Charges"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(11, 254)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(33, 13)
        Me.Label244.TabIndex = 366
        Me.Label244.Text = "Client"
        '
        'dgddebitGrid
        '
        Me.dgddebitGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgddebitGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgddebitGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.serviceClientID_debit, Me.debitcreditID_debit, Me.clientID_debit, Me.company_debit, Me.showusd, Me.pax, Me.ngayphatsinhphi, Me.nhanvientheodoi, Me.chargesID_debit, Me.Item_debit, Me.currency_debit, Me.containertype_debit, Me.quantity_debit, Me.unitprice_debit, Me.pricetruocthue_debit, Me.tigia_debit, Me.pricenotaxvnd_debit, Me.taxprice_debit, Me.pricethue_debit, Me.price_debit, Me.discount, Me.note_debit, Me.paycheck_debit, Me.Os_debit, Me.ngay_debit, Me.voano, Me.kindofservice, Me.visafeeReceiptNo, Me.ngayhoadon_debit, Me.approvedebit, Me.Userupdatedebit, Me.dateupdatedebit})
        Me.dgddebitGrid.ContextMenuStrip = Me.ContextMenuStrip4
        Me.dgddebitGrid.Location = New System.Drawing.Point(6, 32)
        Me.dgddebitGrid.Name = "dgddebitGrid"
        Me.dgddebitGrid.Size = New System.Drawing.Size(972, 169)
        Me.dgddebitGrid.TabIndex = 350
        '
        'serviceClientID_debit
        '
        Me.serviceClientID_debit.DataPropertyName = "serviceClientID"
        Me.serviceClientID_debit.HeaderText = "serviceClientID"
        Me.serviceClientID_debit.Name = "serviceClientID_debit"
        Me.serviceClientID_debit.Visible = False
        '
        'debitcreditID_debit
        '
        Me.debitcreditID_debit.DataPropertyName = "debitcreditID"
        Me.debitcreditID_debit.HeaderText = "debitcreditID"
        Me.debitcreditID_debit.Name = "debitcreditID_debit"
        Me.debitcreditID_debit.Visible = False
        '
        'clientID_debit
        '
        Me.clientID_debit.DataPropertyName = "clientID"
        Me.clientID_debit.HeaderText = "clientID"
        Me.clientID_debit.Name = "clientID_debit"
        Me.clientID_debit.Visible = False
        '
        'company_debit
        '
        Me.company_debit.DataPropertyName = "company"
        Me.company_debit.HeaderText = "Client"
        Me.company_debit.Name = "company_debit"
        '
        'showusd
        '
        Me.showusd.DataPropertyName = "showusd"
        Me.showusd.HeaderText = "Show(USD)"
        Me.showusd.Name = "showusd"
        Me.showusd.Visible = False
        '
        'pax
        '
        Me.pax.DataPropertyName = "pax"
        Me.pax.HeaderText = "Pax"
        Me.pax.Name = "pax"
        '
        'ngayphatsinhphi
        '
        Me.ngayphatsinhphi.DataPropertyName = "ngayphatsinhphi"
        Me.ngayphatsinhphi.HeaderText = "Ngày PS Phí"
        Me.ngayphatsinhphi.Name = "ngayphatsinhphi"
        '
        'nhanvientheodoi
        '
        Me.nhanvientheodoi.DataPropertyName = "nhanvientheodoi"
        Me.nhanvientheodoi.HeaderText = "Nhân viên phụ trách"
        Me.nhanvientheodoi.Name = "nhanvientheodoi"
        '
        'chargesID_debit
        '
        Me.chargesID_debit.DataPropertyName = "chargesID"
        Me.chargesID_debit.HeaderText = "itemid"
        Me.chargesID_debit.Name = "chargesID_debit"
        Me.chargesID_debit.Visible = False
        '
        'Item_debit
        '
        Me.Item_debit.DataPropertyName = "Item"
        Me.Item_debit.HeaderText = "Item"
        Me.Item_debit.Name = "Item_debit"
        '
        'currency_debit
        '
        Me.currency_debit.DataPropertyName = "currency"
        Me.currency_debit.HeaderText = "Currency"
        Me.currency_debit.Name = "currency_debit"
        '
        'containertype_debit
        '
        Me.containertype_debit.DataPropertyName = "containertype"
        Me.containertype_debit.HeaderText = "Container Type"
        Me.containertype_debit.Name = "containertype_debit"
        '
        'quantity_debit
        '
        Me.quantity_debit.DataPropertyName = "quantity"
        Me.quantity_debit.HeaderText = "Quantity"
        Me.quantity_debit.Name = "quantity_debit"
        '
        'unitprice_debit
        '
        Me.unitprice_debit.DataPropertyName = "unitprice"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = Nothing
        Me.unitprice_debit.DefaultCellStyle = DataGridViewCellStyle48
        Me.unitprice_debit.HeaderText = "Unit price"
        Me.unitprice_debit.Name = "unitprice_debit"
        '
        'pricetruocthue_debit
        '
        Me.pricetruocthue_debit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "N2"
        DataGridViewCellStyle49.NullValue = Nothing
        Me.pricetruocthue_debit.DefaultCellStyle = DataGridViewCellStyle49
        Me.pricetruocthue_debit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_debit.Name = "pricetruocthue_debit"
        '
        'tigia_debit
        '
        Me.tigia_debit.DataPropertyName = "tigia"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.Format = "N2"
        DataGridViewCellStyle50.NullValue = Nothing
        Me.tigia_debit.DefaultCellStyle = DataGridViewCellStyle50
        Me.tigia_debit.HeaderText = "Ex."
        Me.tigia_debit.Name = "tigia_debit"
        '
        'pricenotaxvnd_debit
        '
        Me.pricenotaxvnd_debit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.Format = "N2"
        DataGridViewCellStyle51.NullValue = Nothing
        Me.pricenotaxvnd_debit.DefaultCellStyle = DataGridViewCellStyle51
        Me.pricenotaxvnd_debit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_debit.Name = "pricenotaxvnd_debit"
        '
        'taxprice_debit
        '
        Me.taxprice_debit.DataPropertyName = "taxprice"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = Nothing
        Me.taxprice_debit.DefaultCellStyle = DataGridViewCellStyle52
        Me.taxprice_debit.HeaderText = "Tax"
        Me.taxprice_debit.Name = "taxprice_debit"
        '
        'pricethue_debit
        '
        Me.pricethue_debit.DataPropertyName = "pricethue"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.Format = "N2"
        DataGridViewCellStyle53.NullValue = Nothing
        Me.pricethue_debit.DefaultCellStyle = DataGridViewCellStyle53
        Me.pricethue_debit.HeaderText = "Price (Tax)"
        Me.pricethue_debit.Name = "pricethue_debit"
        '
        'price_debit
        '
        Me.price_debit.DataPropertyName = "price"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle54.Format = "N2"
        DataGridViewCellStyle54.NullValue = Nothing
        Me.price_debit.DefaultCellStyle = DataGridViewCellStyle54
        Me.price_debit.HeaderText = "Price"
        Me.price_debit.Name = "price_debit"
        '
        'discount
        '
        Me.discount.DataPropertyName = "discount"
        Me.discount.HeaderText = "Discount"
        Me.discount.Name = "discount"
        '
        'note_debit
        '
        Me.note_debit.DataPropertyName = "note"
        Me.note_debit.HeaderText = "Note"
        Me.note_debit.Name = "note_debit"
        '
        'paycheck_debit
        '
        Me.paycheck_debit.DataPropertyName = "paycheck"
        Me.paycheck_debit.HeaderText = "Pay"
        Me.paycheck_debit.Name = "paycheck_debit"
        '
        'Os_debit
        '
        Me.Os_debit.DataPropertyName = "os"
        Me.Os_debit.HeaderText = "(thu hộ)"
        Me.Os_debit.Name = "Os_debit"
        '
        'ngay_debit
        '
        Me.ngay_debit.DataPropertyName = "ngay"
        Me.ngay_debit.HeaderText = "Date"
        Me.ngay_debit.Name = "ngay_debit"
        '
        'voano
        '
        Me.voano.DataPropertyName = "voano"
        Me.voano.HeaderText = "VOA No."
        Me.voano.Name = "voano"
        '
        'kindofservice
        '
        Me.kindofservice.DataPropertyName = "kindofservice"
        Me.kindofservice.HeaderText = "Kind Of Service"
        Me.kindofservice.Name = "kindofservice"
        '
        'visafeeReceiptNo
        '
        Me.visafeeReceiptNo.DataPropertyName = "visafeeReceiptNo"
        Me.visafeeReceiptNo.HeaderText = "Visa Fee receipt No."
        Me.visafeeReceiptNo.Name = "visafeeReceiptNo"
        '
        'ngayhoadon_debit
        '
        Me.ngayhoadon_debit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_debit.HeaderText = "Invoice"
        Me.ngayhoadon_debit.Name = "ngayhoadon_debit"
        '
        'approvedebit
        '
        Me.approvedebit.DataPropertyName = "approve"
        Me.approvedebit.HeaderText = "Approve"
        Me.approvedebit.Name = "approvedebit"
        Me.approvedebit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approvedebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Userupdatedebit
        '
        Me.Userupdatedebit.DataPropertyName = "userupdate"
        Me.Userupdatedebit.HeaderText = "User update"
        Me.Userupdatedebit.Name = "Userupdatedebit"
        '
        'dateupdatedebit
        '
        Me.dateupdatedebit.DataPropertyName = "dateupdate"
        Me.dateupdatedebit.HeaderText = "Date update"
        Me.dateupdatedebit.Name = "dateupdatedebit"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.PICHinh)
        Me.TabPage7.Controls.Add(Me.dgdHinh)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(989, 368)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Hiển thị hình"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PICHinh
        '
        Me.PICHinh.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PICHinh.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PICHinh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PICHinh.ErrorImage = Nothing
        Me.PICHinh.InitialImage = Nothing
        Me.PICHinh.Location = New System.Drawing.Point(945, 19)
        Me.PICHinh.Name = "PICHinh"
        Me.PICHinh.Size = New System.Drawing.Size(33, 333)
        Me.PICHinh.TabIndex = 25
        Me.PICHinh.TabStop = False
        Me.PICHinh.Visible = True
        '
        'dgdHinh
        '
        Me.dgdHinh.AllowUserToAddRows = False
        Me.dgdHinh.AllowUserToDeleteRows = False
        Me.dgdHinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdHinh.BackgroundColor = System.Drawing.SystemColors.MenuHighlight
        Me.dgdHinh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdHinh.ContextMenuStrip = Me.view
        Me.dgdHinh.Location = New System.Drawing.Point(6, 22)
        Me.dgdHinh.Name = "dgdHinh"
        Me.dgdHinh.Size = New System.Drawing.Size(920, 333)
        Me.dgdHinh.TabIndex = 26
        '
        'view
        '
        Me.view.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem})
        Me.view.Name = "view"
        Me.view.Size = New System.Drawing.Size(100, 26)
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txtSFileName)
        Me.TabPage6.Controls.Add(Me.ButtonX1)
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage6.Controls.Add(Me.dgdThemhinh)
        Me.TabPage6.Controls.Add(Me.cmdCancelHinh)
        Me.TabPage6.Controls.Add(Me.cmdOKHinh)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(989, 368)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Gửi hình"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'txtSFileName
        '
        Me.txtSFileName.Location = New System.Drawing.Point(311, 302)
        Me.txtSFileName.Name = "txtSFileName"
        Me.txtSFileName.Size = New System.Drawing.Size(359, 20)
        Me.txtSFileName.TabIndex = 267
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX1.Location = New System.Drawing.Point(244, 300)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX1.TabIndex = 266
        Me.ButtonX1.Text = "Upload"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 5
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.47914!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.949738!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.57112!))
        Me.TableLayoutPanel7.Controls.Add(Me.cboduongdan, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label125, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(14, 262)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(968, 32)
        Me.TableLayoutPanel7.TabIndex = 264
        '
        'cboduongdan
        '
        Me.cboduongdan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboduongdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboduongdan.FormattingEnabled = True
        Me.cboduongdan.Location = New System.Drawing.Point(92, 3)
        Me.cboduongdan.Name = "cboduongdan"
        Me.cboduongdan.Size = New System.Drawing.Size(390, 24)
        Me.cboduongdan.TabIndex = 0
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(3, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(66, 13)
        Me.Label125.TabIndex = 38
        Me.Label125.Text = "Đường dẫn :"
        '
        'dgdThemhinh
        '
        Me.dgdThemhinh.AllowUserToAddRows = False
        Me.dgdThemhinh.AllowUserToDeleteRows = False
        Me.dgdThemhinh.AllowUserToOrderColumns = True
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgdThemhinh.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle55
        Me.dgdThemhinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdThemhinh.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle56
        Me.dgdThemhinh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub

End Class

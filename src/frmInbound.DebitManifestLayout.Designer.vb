Partial Class frmInbound
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label246.Size = New System.Drawing.Size(105, 13)
        Me.Label246.TabIndex = 496
        Me.Label246.Text = "Price no Tax (VND) :"
        '
        'chkpaydebit
        '
        Me.chkpaydebit.AutoSize = True
        Me.chkpaydebit.Location = New System.Drawing.Point(60, 334)
        Me.chkpaydebit.Name = "chkpaydebit"
        Me.chkpaydebit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaydebit.TabIndex = 14
        Me.chkpaydebit.UseVisualStyleBackColor = True
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(730, 260)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(64, 13)
        Me.Label245.TabIndex = 491
        Me.Label245.Text = "Price (Tax) :"
        '
        'cmdcancel_debit
        '
        Me.cmdcancel_debit.Location = New System.Drawing.Point(834, 325)
        Me.cmdcancel_debit.Name = "cmdcancel_debit"
        Me.cmdcancel_debit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_debit.TabIndex = 19
        Me.cmdcancel_debit.Text = "Cancel"
        Me.cmdcancel_debit.UseVisualStyleBackColor = True
        '
        'cmdok_debit
        '
        Me.cmdok_debit.Location = New System.Drawing.Point(915, 325)
        Me.cmdok_debit.Name = "cmdok_debit"
        Me.cmdok_debit.Size = New System.Drawing.Size(67, 23)
        Me.cmdok_debit.TabIndex = 20
        Me.cmdok_debit.Text = "Ok"
        Me.cmdok_debit.UseVisualStyleBackColor = True
        '
        'cmdnguocdebit
        '
        Me.cmdnguocdebit.Location = New System.Drawing.Point(841, 278)
        Me.cmdnguocdebit.Name = "cmdnguocdebit"
        Me.cmdnguocdebit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguocdebit.TabIndex = 7
        Me.cmdnguocdebit.Text = "<"
        Me.cmdnguocdebit.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(527, 259)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(28, 13)
        Me.Label230.TabIndex = 486
        Me.Label230.Text = "Exc."
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(288, 313)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(51, 13)
        Me.Label231.TabIndex = 485
        Me.Label231.Text = "Inv. No. :"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(138, 312)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(85, 13)
        Me.Label232.TabIndex = 484
        Me.Label232.Text = "Date Received :"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(16, 312)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(43, 13)
        Me.Label233.TabIndex = 483
        Me.Label233.Text = "Over S."
        '
        'chkosdebit
        '
        Me.chkosdebit.AutoSize = True
        Me.chkosdebit.Location = New System.Drawing.Point(36, 334)
        Me.chkosdebit.Name = "chkosdebit"
        Me.chkosdebit.Size = New System.Drawing.Size(15, 14)
        Me.chkosdebit.TabIndex = 13
        Me.chkosdebit.UseVisualStyleBackColor = True
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(57, 312)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(28, 13)
        Me.Label234.TabIndex = 482
        Me.Label234.Text = "Pay."
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(386, 260)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(59, 13)
        Me.Label235.TabIndex = 477
        Me.Label235.Text = "Unit Price :"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(355, 260)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(26, 13)
        Me.Label236.TabIndex = 476
        Me.Label236.Text = "Qty."
        '
        'cbocusdebit
        '
        Me.cbocusdebit.DropDownWidth = 400
        Me.cbocusdebit.FormattingEnabled = True
        Me.cbocusdebit.Location = New System.Drawing.Point(16, 280)
        Me.cbocusdebit.Name = "cbocusdebit"
        Me.cbocusdebit.Size = New System.Drawing.Size(137, 21)
        Me.cbocusdebit.TabIndex = 0
        '
        'cboitemdebit
        '
        Me.cboitemdebit.DropDownWidth = 300
        Me.cboitemdebit.FormattingEnabled = True
        Me.cboitemdebit.Location = New System.Drawing.Point(157, 279)
        Me.cboitemdebit.Name = "cboitemdebit"
        Me.cboitemdebit.Size = New System.Drawing.Size(134, 21)
        Me.cboitemdebit.TabIndex = 1
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(494, 310)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(55, 13)
        Me.Label237.TabIndex = 481
        Me.Label237.Text = "Remarks :"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(865, 261)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(66, 13)
        Me.Label238.TabIndex = 480
        Me.Label238.Text = "Price (VND):"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(692, 260)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(31, 13)
        Me.Label239.TabIndex = 479
        Me.Label239.Text = "Tax :"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(450, 260)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(73, 13)
        Me.Label240.TabIndex = 478
        Me.Label240.Text = "Price no Tax :"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(321, 260)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(26, 13)
        Me.Label241.TabIndex = 475
        Me.Label241.Text = "Unit"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(294, 260)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(29, 13)
        Me.Label242.TabIndex = 474
        Me.Label242.Text = "Curr."
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(154, 260)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(35, 13)
        Me.Label243.TabIndex = 473
        Me.Label243.Text = "Items."
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(16, 260)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(28, 13)
        Me.Label244.TabIndex = 460
        Me.Label244.Text = "Cus."
        '
        'dgddebitGrid
        '
        Me.dgddebitGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgddebitGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgddebitGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.inboundfreightid_debit, Me.inboundid_debit, Me.customerid_debit, Me.company_debit, Me.itemid_debit, Me.Item_debit, Me.currency_debit, Me.containertype_debit, Me.quantity_debit, Me.unitprice_debit, Me.pricetruocthue_debit, Me.tigia_debit, Me.pricenotaxvnd_debit, Me.taxprice_debit, Me.pricethue_debit, Me.price_debit, Me.note_debit, Me.paycheck_debit, Me.Os_debit, Me.showarrival, Me.ngay_debit, Me.ngayhoadon_debit, Me.approveDebit, Me.userUpdateDebit, Me.dateUpdatedebit})
        Me.dgddebitGrid.ContextMenuStrip = Me.ContextMenuStrip4
        Me.dgddebitGrid.Location = New System.Drawing.Point(8, 44)
        Me.dgddebitGrid.Name = "dgddebitGrid"
        Me.dgddebitGrid.Size = New System.Drawing.Size(974, 197)
        Me.dgddebitGrid.TabIndex = 459
        '
        'inboundfreightid_debit
        '
        Me.inboundfreightid_debit.DataPropertyName = "inboundfreightid"
        Me.inboundfreightid_debit.HeaderText = "inboundfreightid"
        Me.inboundfreightid_debit.Name = "inboundfreightid_debit"
        Me.inboundfreightid_debit.Visible = False
        '
        'inboundid_debit
        '
        Me.inboundid_debit.DataPropertyName = "inboundid"
        Me.inboundid_debit.HeaderText = "inboundid"
        Me.inboundid_debit.Name = "inboundid_debit"
        Me.inboundid_debit.Visible = False
        '
        'customerid_debit
        '
        Me.customerid_debit.DataPropertyName = "customerid"
        Me.customerid_debit.HeaderText = "customerid"
        Me.customerid_debit.Name = "customerid_debit"
        Me.customerid_debit.Visible = False
        '
        'company_debit
        '
        Me.company_debit.DataPropertyName = "company"
        Me.company_debit.HeaderText = "Company"
        Me.company_debit.Name = "company_debit"
        '
        'itemid_debit
        '
        Me.itemid_debit.DataPropertyName = "itemid"
        Me.itemid_debit.HeaderText = "itemid"
        Me.itemid_debit.Name = "itemid_debit"
        Me.itemid_debit.Visible = False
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
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle67.Format = "N2"
        DataGridViewCellStyle67.NullValue = Nothing
        Me.unitprice_debit.DefaultCellStyle = DataGridViewCellStyle67
        Me.unitprice_debit.HeaderText = "Unit price"
        Me.unitprice_debit.Name = "unitprice_debit"
        '
        'pricetruocthue_debit
        '
        Me.pricetruocthue_debit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle68.Format = "N2"
        DataGridViewCellStyle68.NullValue = Nothing
        Me.pricetruocthue_debit.DefaultCellStyle = DataGridViewCellStyle68
        Me.pricetruocthue_debit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_debit.Name = "pricetruocthue_debit"
        '
        'tigia_debit
        '
        Me.tigia_debit.DataPropertyName = "tigia"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle69.Format = "N2"
        DataGridViewCellStyle69.NullValue = Nothing
        Me.tigia_debit.DefaultCellStyle = DataGridViewCellStyle69
        Me.tigia_debit.HeaderText = "Ex."
        Me.tigia_debit.Name = "tigia_debit"
        '
        'pricenotaxvnd_debit
        '
        Me.pricenotaxvnd_debit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle70.Format = "N2"
        DataGridViewCellStyle70.NullValue = Nothing
        Me.pricenotaxvnd_debit.DefaultCellStyle = DataGridViewCellStyle70
        Me.pricenotaxvnd_debit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_debit.Name = "pricenotaxvnd_debit"
        '
        'taxprice_debit
        '
        Me.taxprice_debit.DataPropertyName = "taxprice"
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle71.Format = "N2"
        DataGridViewCellStyle71.NullValue = Nothing
        Me.taxprice_debit.DefaultCellStyle = DataGridViewCellStyle71
        Me.taxprice_debit.HeaderText = "Tax"
        Me.taxprice_debit.Name = "taxprice_debit"
        '
        'pricethue_debit
        '
        Me.pricethue_debit.DataPropertyName = "pricethue"
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle72.Format = "N2"
        DataGridViewCellStyle72.NullValue = Nothing
        Me.pricethue_debit.DefaultCellStyle = DataGridViewCellStyle72
        Me.pricethue_debit.HeaderText = "Price (Tax)"
        Me.pricethue_debit.Name = "pricethue_debit"
        '
        'price_debit
        '
        Me.price_debit.DataPropertyName = "price"
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle73.Format = "N2"
        DataGridViewCellStyle73.NullValue = Nothing
        Me.price_debit.DefaultCellStyle = DataGridViewCellStyle73
        Me.price_debit.HeaderText = "Price"
        Me.price_debit.Name = "price_debit"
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
        Me.Os_debit.HeaderText = "OS"
        Me.Os_debit.Name = "Os_debit"
        '
        'showarrival
        '
        Me.showarrival.DataPropertyName = "showarrival"
        Me.showarrival.HeaderText = "Show Arrival"
        Me.showarrival.Name = "showarrival"
        '
        'ngay_debit
        '
        Me.ngay_debit.DataPropertyName = "ngay"
        Me.ngay_debit.HeaderText = "Date"
        Me.ngay_debit.Name = "ngay_debit"
        '
        'ngayhoadon_debit
        '
        Me.ngayhoadon_debit.DataPropertyName = "ngayhoadon"
        Me.ngayhoadon_debit.HeaderText = "Invoice"
        Me.ngayhoadon_debit.Name = "ngayhoadon_debit"
        '
        'approveDebit
        '
        Me.approveDebit.DataPropertyName = "approve"
        Me.approveDebit.HeaderText = "Approve"
        Me.approveDebit.Name = "approveDebit"
        '
        'userUpdateDebit
        '
        Me.userUpdateDebit.DataPropertyName = "userupdate"
        Me.userUpdateDebit.HeaderText = "User Update"
        Me.userUpdateDebit.Name = "userUpdateDebit"
        '
        'dateUpdatedebit
        '
        Me.dateUpdatedebit.DataPropertyName = "dateupdate"
        Me.dateUpdatedebit.HeaderText = "Date Update"
        Me.dateUpdatedebit.Name = "dateUpdatedebit"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label109)
        Me.TabPage11.Controls.Add(Me.txtghichu)
        Me.TabPage11.Controls.Add(Me.txtloaihang)
        Me.TabPage11.Controls.Add(Me.txtdiadiemgiaohang)
        Me.TabPage11.Controls.Add(Me.txtnotify2)
        Me.TabPage11.Controls.Add(Me.txtnotify1)
        Me.TabPage11.Controls.Add(Me.Label108)
        Me.TabPage11.Controls.Add(Me.Label107)
        Me.TabPage11.Controls.Add(Me.Label105)
        Me.TabPage11.Controls.Add(Me.Label106)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(988, 379)
        Me.TabPage11.TabIndex = 11
        Me.TabPage11.Text = "E-Manifest..."
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.Color.Maroon
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(32, 281)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(50, 13)
        Me.Label109.TabIndex = 291
        Me.Label109.Text = "Ghi chú :"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtghichu
        '
        Me.txtghichu.BackColor = System.Drawing.Color.Cornsilk
        Me.txtghichu.Location = New System.Drawing.Point(211, 281)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(260, 53)
        Me.txtghichu.TabIndex = 290
        '
        'txtloaihang
        '
        Me.txtloaihang.BackColor = System.Drawing.Color.Cornsilk
        Me.txtloaihang.Location = New System.Drawing.Point(211, 213)
        Me.txtloaihang.Multiline = True
        Me.txtloaihang.Name = "txtloaihang"
        Me.txtloaihang.Size = New System.Drawing.Size(260, 53)
        Me.txtloaihang.TabIndex = 288
        '
        'txtdiadiemgiaohang
        '
        Me.txtdiadiemgiaohang.BackColor = System.Drawing.Color.Cornsilk
        Me.txtdiadiemgiaohang.Location = New System.Drawing.Point(211, 146)
        Me.txtdiadiemgiaohang.Multiline = True
        Me.txtdiadiemgiaohang.Name = "txtdiadiemgiaohang"
        Me.txtdiadiemgiaohang.Size = New System.Drawing.Size(260, 53)
        Me.txtdiadiemgiaohang.TabIndex = 286
        '
        'txtnotify2
        '
        Me.txtnotify2.BackColor = System.Drawing.Color.Cornsilk
        Me.txtnotify2.Location = New System.Drawing.Point(211, 79)
        Me.txtnotify2.Multiline = True
        Me.txtnotify2.Name = "txtnotify2"
        Me.txtnotify2.Size = New System.Drawing.Size(260, 53)
        Me.txtnotify2.TabIndex = 283
        '
        'txtnotify1
        '
        Me.txtnotify1.BackColor = System.Drawing.Color.Cornsilk
        Me.txtnotify1.Location = New System.Drawing.Point(211, 14)
        Me.txtnotify1.Multiline = True
        Me.txtnotify1.Name = "txtnotify1"
        Me.txtnotify1.Size = New System.Drawing.Size(260, 52)
        Me.txtnotify1.TabIndex = 282
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.Maroon
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(32, 216)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(108, 13)
        Me.Label108.TabIndex = 289
        Me.Label108.Text = "Loại hàng (CY/CY...):"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.Color.Maroon
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(32, 146)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(105, 13)
        Me.Label107.TabIndex = 287
        Me.Label107.Text = "Địa điểm giao hàng :"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.Color.Maroon
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(32, 79)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(173, 13)
        Me.Label105.TabIndex = 285
        Me.Label105.Text = "Người được thông báo 2/ Notify 2 :"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.Color.Maroon
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(32, 17)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(173, 13)
        Me.Label106.TabIndex = 284
        Me.Label106.Text = "Người được thông báo 1/ Notify 1 :"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Window
        Me.TabPage9.Controls.Add(Me.cbocangDen)
        Me.TabPage9.Controls.Add(Me.Label85)
        Me.TabPage9.Controls.Add(Me.txtsohoso)
        Me.TabPage9.Controls.Add(Me.txtNameOfShip)
        Me.TabPage9.Controls.Add(Me.txtconsignee_Manifest)
        Me.TabPage9.Controls.Add(Me.txtconsigner)
        Me.TabPage9.Controls.Add(Me.txtCallSign)
        Me.TabPage9.Controls.Add(Me.txtIMONumber)
        Me.TabPage9.Controls.Add(Me.txtNumberAndKindOfPackage)
        Me.TabPage9.Controls.Add(Me.txtMasterBillNumber)
        Me.TabPage9.Controls.Add(Me.txtBillOfLading)
        Me.TabPage9.Controls.Add(Me.txtnamdangky)
        Me.TabPage9.Controls.Add(Me.Label84)
        Me.TabPage9.Controls.Add(Me.txtDepartureDate)
        Me.TabPage9.Controls.Add(Me.txtdateOfMasterBill)
        Me.TabPage9.Controls.Add(Me.txtDateOfBillOfLading)
        Me.TabPage9.Controls.Add(Me.txtDateTimeOfArrivalDeparture)
        Me.TabPage9.Controls.Add(Me.cboDocumentFunction)
        Me.TabPage9.Controls.Add(Me.cboLoaichuyendi)
        Me.TabPage9.Controls.Add(Me.cboPortOfUnload)
        Me.TabPage9.Controls.Add(Me.cboPortOfLoad)
        Me.TabPage9.Controls.Add(Me.cboPortOfDestination)
        Me.TabPage9.Controls.Add(Me.cboportOftransit)
        Me.TabPage9.Controls.Add(Me.Label98)
        Me.TabPage9.Controls.Add(Me.Label97)
        Me.TabPage9.Controls.Add(Me.Label96)
        Me.TabPage9.Controls.Add(Me.Label95)
        Me.TabPage9.Controls.Add(Me.Label94)
        Me.TabPage9.Controls.Add(Me.Label93)
        Me.TabPage9.Controls.Add(Me.Label92)
        Me.TabPage9.Controls.Add(Me.Label104)
        Me.TabPage9.Controls.Add(Me.Label103)
        Me.TabPage9.Controls.Add(Me.Label91)
        Me.TabPage9.Controls.Add(Me.Label102)
        Me.TabPage9.Controls.Add(Me.Label90)
        Me.TabPage9.Controls.Add(Me.Label101)
        Me.TabPage9.Controls.Add(Me.Label89)
        Me.TabPage9.Controls.Add(Me.Label100)
        Me.TabPage9.Controls.Add(Me.Label88)
        Me.TabPage9.Controls.Add(Me.Label99)
        Me.TabPage9.Controls.Add(Me.Label87)
        Me.TabPage9.Controls.Add(Me.Label86)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(988, 379)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "E-Manifest"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'cbocangDen
        '
        Me.cbocangDen.BackColor = System.Drawing.Color.AliceBlue
        Me.cbocangDen.DropDownWidth = 400
        Me.cbocangDen.FormattingEnabled = True
        Me.cbocangDen.Location = New System.Drawing.Point(171, 151)
        Me.cbocangDen.Name = "cbocangDen"
        Me.cbocangDen.Size = New System.Drawing.Size(261, 21)
        Me.cbocangDen.TabIndex = 288
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.Maroon
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(98, 155)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(60, 13)
        Me.Label85.TabIndex = 289
        Me.Label85.Text = "Cảng đến :"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsohoso
        '
        Me.txtsohoso.BackColor = System.Drawing.Color.Cornsilk
        Me.txtsohoso.Location = New System.Drawing.Point(172, 18)
        Me.txtsohoso.Name = "txtsohoso"
        Me.txtsohoso.Size = New System.Drawing.Size(85, 20)
        Me.txtsohoso.TabIndex = 286
        '
        'txtNameOfShip
        '
        Me.txtNameOfShip.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNameOfShip.Location = New System.Drawing.Point(172, 118)
        Me.txtNameOfShip.Name = "txtNameOfShip"
        Me.txtNameOfShip.Size = New System.Drawing.Size(260, 20)
        Me.txtNameOfShip.TabIndex = 3
        '
        'txtconsignee_Manifest
        '
        Me.txtconsignee_Manifest.BackColor = System.Drawing.Color.Cornsilk
        Me.txtconsignee_Manifest.Location = New System.Drawing.Point(172, 320)
        Me.txtconsignee_Manifest.Multiline = True
        Me.txtconsignee_Manifest.Name = "txtconsignee_Manifest"
        Me.txtconsignee_Manifest.Size = New System.Drawing.Size(260, 53)
        Me.txtconsignee_Manifest.TabIndex = 8
        '
        'txtconsigner
        '
        Me.txtconsigner.BackColor = System.Drawing.Color.Cornsilk
        Me.txtconsigner.Location = New System.Drawing.Point(172, 262)
        Me.txtconsigner.Multiline = True
        Me.txtconsigner.Name = "txtconsigner"
        Me.txtconsigner.Size = New System.Drawing.Size(260, 52)
        Me.txtconsigner.TabIndex = 7
        '
        'txtCallSign
        '
        Me.txtCallSign.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCallSign.Location = New System.Drawing.Point(172, 229)
        Me.txtCallSign.Name = "txtCallSign"
        Me.txtCallSign.Size = New System.Drawing.Size(260, 20)
        Me.txtCallSign.TabIndex = 6
        '
        'txtIMONumber
        '
        Me.txtIMONumber.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIMONumber.Location = New System.Drawing.Point(359, 82)
        Me.txtIMONumber.Name = "txtIMONumber"
        Me.txtIMONumber.Size = New System.Drawing.Size(73, 20)
        Me.txtIMONumber.TabIndex = 4
        '
        'txtNumberAndKindOfPackage
        '
        Me.txtNumberAndKindOfPackage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumberAndKindOfPackage.BackColor = System.Drawing.Color.Cornsilk
        Me.txtNumberAndKindOfPackage.Location = New System.Drawing.Point(654, 331)
        Me.txtNumberAndKindOfPackage.Name = "txtNumberAndKindOfPackage"
        Me.txtNumberAndKindOfPackage.Size = New System.Drawing.Size(315, 20)
        Me.txtNumberAndKindOfPackage.TabIndex = 18
        '
        'txtMasterBillNumber
        '
        Me.txtMasterBillNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMasterBillNumber.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtMasterBillNumber.Location = New System.Drawing.Point(654, 225)
        Me.txtMasterBillNumber.Name = "txtMasterBillNumber"
        Me.txtMasterBillNumber.Size = New System.Drawing.Size(315, 20)
        Me.txtMasterBillNumber.TabIndex = 15
        '
        'txtBillOfLading
        '
        Me.txtBillOfLading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBillOfLading.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtBillOfLading.Location = New System.Drawing.Point(654, 151)
        Me.txtBillOfLading.Name = "txtBillOfLading"
        Me.txtBillOfLading.Size = New System.Drawing.Size(315, 20)
        Me.txtBillOfLading.TabIndex = 13
        '
        'txtnamdangky
        '
        Me.txtnamdangky.BackColor = System.Drawing.Color.Cornsilk
        Me.txtnamdangky.Location = New System.Drawing.Point(359, 20)
        Me.txtnamdangky.Name = "txtnamdangky"
        Me.txtnamdangky.Size = New System.Drawing.Size(73, 20)
        Me.txtnamdangky.TabIndex = 0
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Maroon
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(106, 25)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(57, 13)
        Me.Label84.TabIndex = 287
        Me.Label84.Text = "Số Hồ sơ :"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartureDate
        '
        Me.txtDepartureDate.BackColor = System.Drawing.Color.Cornsilk
        Me.txtDepartureDate.Location = New System.Drawing.Point(654, 292)
        Me.txtDepartureDate.Mask = "00/00/0000"
        Me.txtDepartureDate.Name = "txtDepartureDate"
        Me.txtDepartureDate.Size = New System.Drawing.Size(68, 20)
        Me.txtDepartureDate.TabIndex = 285
        '
        'txtdateOfMasterBill
        '
        Me.txtdateOfMasterBill.BackColor = System.Drawing.Color.Cornsilk
        Me.txtdateOfMasterBill.Location = New System.Drawing.Point(654, 259)
        Me.txtdateOfMasterBill.Mask = "00/00/0000"
        Me.txtdateOfMasterBill.Name = "txtdateOfMasterBill"
        Me.txtdateOfMasterBill.Size = New System.Drawing.Size(68, 20)
        Me.txtdateOfMasterBill.TabIndex = 284
        '
        'txtDateOfBillOfLading
        '
        Me.txtDateOfBillOfLading.BackColor = System.Drawing.Color.Cornsilk
        Me.txtDateOfBillOfLading.Location = New System.Drawing.Point(654, 185)
        Me.txtDateOfBillOfLading.Mask = "00/00/0000"
        Me.txtDateOfBillOfLading.Name = "txtDateOfBillOfLading"
        Me.txtDateOfBillOfLading.Size = New System.Drawing.Size(68, 20)
        Me.txtDateOfBillOfLading.TabIndex = 283
        '
        'txtDateTimeOfArrivalDeparture
        '
        Me.txtDateTimeOfArrivalDeparture.Location = New System.Drawing.Point(172, 190)
        Me.txtDateTimeOfArrivalDeparture.Mask = "00/00/0000"
        Me.txtDateTimeOfArrivalDeparture.Name = "txtDateTimeOfArrivalDeparture"
        Me.txtDateTimeOfArrivalDeparture.Size = New System.Drawing.Size(68, 20)
        Me.txtDateTimeOfArrivalDeparture.TabIndex = 282
        '
        'cboDocumentFunction
        '
        Me.cboDocumentFunction.BackColor = System.Drawing.Color.Cornsilk
        Me.cboDocumentFunction.DropDownWidth = 400
        Me.cboDocumentFunction.FormattingEnabled = True
        Me.cboDocumentFunction.Items.AddRange(New Object() {"CN01", "CN02", "CN03"})
        Me.cboDocumentFunction.Location = New System.Drawing.Point(172, 51)
        Me.cboDocumentFunction.Name = "cboDocumentFunction"
        Me.cboDocumentFunction.Size = New System.Drawing.Size(260, 21)
        Me.cboDocumentFunction.TabIndex = 1
        Me.cboDocumentFunction.Text = "CN01"
        '
        'cboLoaichuyendi
        '
        Me.cboLoaichuyendi.DropDownWidth = 400
        Me.cboLoaichuyendi.FormattingEnabled = True
        Me.cboLoaichuyendi.Items.AddRange(New Object() {"Đến/Arrival", "Rời/Departure"})
        Me.cboLoaichuyendi.Location = New System.Drawing.Point(172, 83)
        Me.cboLoaichuyendi.Name = "cboLoaichuyendi"
        Me.cboLoaichuyendi.Size = New System.Drawing.Size(101, 21)
        Me.cboLoaichuyendi.TabIndex = 2
        Me.cboLoaichuyendi.Text = "Đến/Arrival"
        '
        'cboPortOfUnload
        '
        Me.cboPortOfUnload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPortOfUnload.BackColor = System.Drawing.Color.Cornsilk
        Me.cboPortOfUnload.DropDownWidth = 400
        Me.cboPortOfUnload.FormattingEnabled = True
        Me.cboPortOfUnload.Location = New System.Drawing.Point(654, 116)
        Me.cboPortOfUnload.Name = "cboPortOfUnload"
        Me.cboPortOfUnload.Size = New System.Drawing.Size(315, 21)
        Me.cboPortOfUnload.TabIndex = 12
        '
        'cboPortOfLoad
        '
        Me.cboPortOfLoad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPortOfLoad.BackColor = System.Drawing.Color.Cornsilk
        Me.cboPortOfLoad.DropDownWidth = 400
        Me.cboPortOfLoad.FormattingEnabled = True
        Me.cboPortOfLoad.Location = New System.Drawing.Point(654, 84)
        Me.cboPortOfLoad.Name = "cboPortOfLoad"
        Me.cboPortOfLoad.Size = New System.Drawing.Size(315, 21)
        Me.cboPortOfLoad.TabIndex = 11
        '
        'cboPortOfDestination
        '
        Me.cboPortOfDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPortOfDestination.BackColor = System.Drawing.Color.Cornsilk
        Me.cboPortOfDestination.DropDownWidth = 400
        Me.cboPortOfDestination.FormattingEnabled = True
        Me.cboPortOfDestination.Location = New System.Drawing.Point(654, 51)
        Me.cboPortOfDestination.Name = "cboPortOfDestination"
        Me.cboPortOfDestination.Size = New System.Drawing.Size(315, 21)
        Me.cboPortOfDestination.TabIndex = 10
        '
        'cboportOftransit
        '
        Me.cboportOftransit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboportOftransit.BackColor = System.Drawing.Color.Cornsilk
        Me.cboportOftransit.DropDownWidth = 400
        Me.cboportOftransit.FormattingEnabled = True
        Me.cboportOftransit.Location = New System.Drawing.Point(654, 17)
        Me.cboportOftransit.Name = "cboportOftransit"
        Me.cboportOftransit.Size = New System.Drawing.Size(315, 21)
        Me.cboportOftransit.TabIndex = 9
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Maroon
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(572, 111)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(74, 26)
        Me.Label98.TabIndex = 281
        Me.Label98.Text = "Cảng dỡ hàng" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Port of unload"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.Color.Maroon
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(565, 79)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(82, 26)
        Me.Label97.TabIndex = 281
        Me.Label97.Text = "Cảng xếp hàng " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Port of load"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Maroon
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(509, 46)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(140, 26)
        Me.Label96.TabIndex = 281
        Me.Label96.Text = "Cảng giao hàng/cảng đích " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Port of destination"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.Maroon
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(509, 12)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(134, 26)
        Me.Label95.TabIndex = 281
        Me.Label95.Text = "Cảng chuyển tải/quá cảng" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Port of tranship/transit"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Maroon
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(72, 314)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(89, 26)
        Me.Label94.TabIndex = 281
        Me.Label94.Text = "Người nhận hàng" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consignee"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.Maroon
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(83, 256)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(79, 26)
        Me.Label93.TabIndex = 281
        Me.Label93.Text = "Người gửi hàng" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consigner"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.Color.Maroon
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(115, 223)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(46, 26)
        Me.Label92.TabIndex = 281
        Me.Label92.Text = "Hô hiệu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Call sign"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.Color.Maroon
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(492, 326)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(150, 26)
        Me.Label104.TabIndex = 281
        Me.Label104.Text = "Tổng số kiện và loại kiện" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number and kind of pack" & _
            "ages"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.Maroon
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(560, 288)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(85, 26)
        Me.Label103.TabIndex = 281
        Me.Label103.Text = "Ngày khởi hành " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Departure date "
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Maroon
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(8, 186)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(155, 26)
        Me.Label91.TabIndex = 281
        Me.Label91.Text = "Thời gian đến/rời cảng" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date - Time of arrival/depa" & _
            "rture"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Maroon
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(496, 255)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(147, 26)
        Me.Label102.TabIndex = 281
        Me.Label102.Text = "Ngày phát hành vận đơn gốc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date of master bill"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Maroon
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(285, 78)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(65, 26)
        Me.Label90.TabIndex = 281
        Me.Label90.Text = "Số IMO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMO number"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Maroon
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(550, 220)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(92, 26)
        Me.Label101.TabIndex = 281
        Me.Label101.Text = "Số vận đơn gốc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master bill number"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.Color.Maroon
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(96, 114)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(69, 26)
        Me.Label89.TabIndex = 281
        Me.Label89.Text = "Tên tàu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name of ship"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Maroon
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(518, 181)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(126, 26)
        Me.Label100.TabIndex = 281
        Me.Label100.Text = "Ngày phát hành vận đơn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date of bill of lading"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Maroon
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(89, 78)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(77, 26)
        Me.Label88.TabIndex = 281
        Me.Label88.Text = "Loại chuyến đi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Type of call"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Maroon
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(544, 146)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(101, 26)
        Me.Label99.TabIndex = 281
        Me.Label99.Text = "Số vận đơn " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bill of lading number"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Maroon
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(41, 45)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(125, 26)
        Me.Label87.TabIndex = 281
        Me.Label87.Text = "Chức năng của chứng từ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Document's function"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.Maroon
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(300, 25)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(53, 13)
        Me.Label86.TabIndex = 281
        Me.Label86.Text = "Năm ĐK :"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Button49)
        Me.TabPage10.Controls.Add(Me.txtType)
        Me.TabPage10.Controls.Add(Me.dgdContainers)
        Me.TabPage10.Controls.Add(Me.Button50)
        Me.TabPage10.Controls.Add(Me.Label75)
        Me.TabPage10.Controls.Add(Me.Label76)
        Me.TabPage10.Controls.Add(Me.txttype_)
        Me.TabPage10.Controls.Add(Me.txtCBM)
        Me.TabPage10.Controls.Add(Me.txtsoKg)
        Me.TabPage10.Controls.Add(Me.txtsoKien)
        Me.TabPage10.Controls.Add(Me.txtSeal)
        Me.TabPage10.Controls.Add(Me.txtContainerNo)
        Me.TabPage10.Controls.Add(Me.Label77)
        Me.TabPage10.Controls.Add(Me.Label78)
        Me.TabPage10.Controls.Add(Me.Label79)
        Me.TabPage10.Controls.Add(Me.Label80)
        Me.TabPage10.Controls.Add(Me.Label81)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(988, 379)
        Me.TabPage10.TabIndex = 10
        Me.TabPage10.Text = "Containers Grid"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(449, 296)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(75, 23)
        Me.Button49.TabIndex = 367
        Me.Button49.Text = "Ok"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'txtType
        '
        Me.txtType.FormattingEnabled = True
        Me.txtType.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType.Location = New System.Drawing.Point(154, 262)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(80, 21)
        Me.txtType.TabIndex = 364
        '
        'dgdContainers
        '
        Me.dgdContainers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdContainers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContainers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INboundContainersID, Me.INboundID, Me.containerNo, Me.containerType, Me.seal, Me.sokien, Me.type, Me.sokg, Me.sokhoi})
        Me.dgdContainers.ContextMenuStrip = Me.ContextMenuStrip3
        Me.dgdContainers.Location = New System.Drawing.Point(6, 6)
        Me.dgdContainers.Name = "dgdContainers"
        Me.dgdContainers.Size = New System.Drawing.Size(984, 228)
        Me.dgdContainers.TabIndex = 366
        '
        'INboundContainersID
        '
        Me.INboundContainersID.DataPropertyName = "INboundContainersID"
        Me.INboundContainersID.HeaderText = "INboundContainersID"
        Me.INboundContainersID.Name = "INboundContainersID"
        Me.INboundContainersID.Visible = False
        '
        'INboundID
        '
        Me.INboundID.DataPropertyName = "INboundID"
        Me.INboundID.HeaderText = "INboundID"
        Me.INboundID.Name = "INboundID"
        Me.INboundID.Visible = False
        '
        'containerNo
        '
        Me.containerNo.DataPropertyName = "containerNo"
        Me.containerNo.HeaderText = "ContainerNo"
        Me.containerNo.Name = "containerNo"
        '
        'containerType
        '
        Me.containerType.DataPropertyName = "containerType"
        Me.containerType.HeaderText = "ContainerType"
        Me.containerType.Name = "containerType"
        '
        'seal
        '
        Me.seal.DataPropertyName = "seal"
        Me.seal.HeaderText = "Seal"
        Me.seal.Name = "seal"
        '
        'sokien
        '
        Me.sokien.DataPropertyName = "sokien"
        Me.sokien.HeaderText = "Packages"
        Me.sokien.Name = "sokien"
        '
        'type
        '
        Me.type.DataPropertyName = "type"
        Me.type.HeaderText = "Type"
        Me.type.Name = "type"
        '
        'sokg
        '
        Me.sokg.DataPropertyName = "sokg"
        Me.sokg.HeaderText = "Gross weight"
        Me.sokg.Name = "sokg"
        '
        'sokhoi
        '
        Me.sokhoi.DataPropertyName = "sokhoi"
        Me.sokhoi.HeaderText = "Meas"
        Me.sokhoi.Name = "sokhoi"
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(530, 296)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(75, 23)
        Me.Button50.TabIndex = 368
        Me.Button50.Text = "Cancel"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(151, 248)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(62, 13)
        Me.Label75.TabIndex = 365
        Me.Label75.Text = "Cont Type :"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(391, 248)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(37, 13)
        Me.Label76.TabIndex = 363
        Me.Label76.Text = "Type :"
        '
        'txttype_
        '
        Me.txttype_.Location = New System.Drawing.Point(395, 263)
        Me.txttype_.Name = "txttype_"
        Me.txttype_.Size = New System.Drawing.Size(85, 20)
        Me.txttype_.TabIndex = 356
        '
        'txtCBM
        '
        Me.txtCBM.Location = New System.Drawing.Point(550, 263)
        Me.txtCBM.Name = "txtCBM"
        Me.txtCBM.Size = New System.Drawing.Size(58, 20)
        Me.txtCBM.TabIndex = 358
        '
        'txtsoKg
        '
        Me.txtsoKg.Location = New System.Drawing.Point(486, 263)
        Me.txtsoKg.Name = "txtsoKg"
        Me.txtsoKg.Size = New System.Drawing.Size(58, 20)
        Me.txtsoKg.TabIndex = 357
        '
        'txtsoKien
        '
        Me.txtsoKien.Location = New System.Drawing.Point(324, 263)
        Me.txtsoKien.Name = "txtsoKien"
        Me.txtsoKien.Size = New System.Drawing.Size(65, 20)
        Me.txtsoKien.TabIndex = 354
        '
        'txtSeal
        '
        Me.txtSeal.Location = New System.Drawing.Point(252, 263)
        Me.txtSeal.Name = "txtSeal"
        Me.txtSeal.Size = New System.Drawing.Size(65, 20)
        Me.txtSeal.TabIndex = 353
        '
        'txtContainerNo
        '
        Me.txtContainerNo.Location = New System.Drawing.Point(11, 263)
        Me.txtContainerNo.Name = "txtContainerNo"
        Me.txtContainerNo.Size = New System.Drawing.Size(128, 20)
        Me.txtContainerNo.TabIndex = 352
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(547, 247)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(36, 13)
        Me.Label77.TabIndex = 362
        Me.Label77.Text = "CBM :"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(483, 248)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(26, 13)
        Me.Label78.TabIndex = 361
        Me.Label78.Text = "Kg :"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(320, 248)
        Me.Label79.Name = "Label79"
    End Sub

End Class

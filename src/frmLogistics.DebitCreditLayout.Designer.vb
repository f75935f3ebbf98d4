Partial Class frmLogistics
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        '
        'cboitemdebit
        '
        Me.cboitemdebit.Location = New System.Drawing.Point(164, 278)
        Me.cboitemdebit.Name = "cboitemdebit"
        Me.cboitemdebit.Size = New System.Drawing.Size(134, 21)
        Me.cboitemdebit.TabIndex = 1
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(438, 308)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(55, 13)
        Me.Label237.TabIndex = 481
        Me.Label237.Text = "Remarks :"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(889, 257)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(66, 13)
        Me.Label238.TabIndex = 480
        Me.Label238.Text = "Price (VND):"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(705, 258)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(31, 13)
        Me.Label239.TabIndex = 479
        Me.Label239.Text = "Tax :"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(457, 259)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(73, 13)
        Me.Label240.TabIndex = 478
        Me.Label240.Text = "Price no Tax :"
        '
        'txtpricenotaxdebit
        '
        Me.txtpricenotaxdebit.Location = New System.Drawing.Point(460, 278)
        Me.txtpricenotaxdebit.Name = "txtpricenotaxdebit"
        Me.txtpricenotaxdebit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxdebit.TabIndex = 6
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(328, 259)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(26, 13)
        Me.Label241.TabIndex = 475
        Me.Label241.Text = "Unit"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(301, 259)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(29, 13)
        Me.Label242.TabIndex = 474
        Me.Label242.Text = "Curr."
        '
        'txtcurrdebit
        '
        Me.txtcurrdebit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrdebit.Location = New System.Drawing.Point(300, 278)
        Me.txtcurrdebit.Name = "txtcurrdebit"
        Me.txtcurrdebit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrdebit.TabIndex = 2
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(161, 259)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(35, 13)
        Me.Label243.TabIndex = 473
        Me.Label243.Text = "Items."
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(23, 259)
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
        Me.dgddebitGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.logisticsfreightid_debit, Me.logisticsid_debit, Me.customerid_debit, Me.company_debit, Me.itemid_debit, Me.Item_debit, Me.currency_debit, Me.containertype_debit, Me.quantity_debit, Me.unitprice_debit, Me.pricetruocthue_debit, Me.tigia_debit, Me.pricenotaxvnd_debit, Me.taxprice_debit, Me.pricethue_debit, Me.price_debit, Me.note_debit, Me.paycheck_debit, Me.Os_debit, Me.ngay_debit, Me.ngayhoadon_debit, Me.approvedebit, Me.userupdatedebit, Me.dateupdatedebit})
        Me.dgddebitGrid.ContextMenuStrip = Me.ContextMenuStrip4
        Me.dgddebitGrid.Location = New System.Drawing.Point(15, 53)
        Me.dgddebitGrid.Name = "dgddebitGrid"
        Me.dgddebitGrid.Size = New System.Drawing.Size(1041, 187)
        Me.dgddebitGrid.TabIndex = 459
        '
        'logisticsfreightid_debit
        '
        Me.logisticsfreightid_debit.DataPropertyName = "logisticsfreightid"
        Me.logisticsfreightid_debit.HeaderText = "logisticsfreightid"
        Me.logisticsfreightid_debit.Name = "logisticsfreightid_debit"
        Me.logisticsfreightid_debit.Visible = False
        '
        'logisticsid_debit
        '
        Me.logisticsid_debit.DataPropertyName = "logisticsid"
        Me.logisticsid_debit.HeaderText = "logisticsid"
        Me.logisticsid_debit.Name = "logisticsid_debit"
        Me.logisticsid_debit.Visible = False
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
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle59.Format = "N2"
        DataGridViewCellStyle59.NullValue = Nothing
        Me.unitprice_debit.DefaultCellStyle = DataGridViewCellStyle59
        Me.unitprice_debit.HeaderText = "Unit price"
        Me.unitprice_debit.Name = "unitprice_debit"
        '
        'pricetruocthue_debit
        '
        Me.pricetruocthue_debit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle60.Format = "N2"
        DataGridViewCellStyle60.NullValue = Nothing
        Me.pricetruocthue_debit.DefaultCellStyle = DataGridViewCellStyle60
        Me.pricetruocthue_debit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_debit.Name = "pricetruocthue_debit"
        '
        'tigia_debit
        '
        Me.tigia_debit.DataPropertyName = "tigia"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.Format = "N2"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.tigia_debit.DefaultCellStyle = DataGridViewCellStyle61
        Me.tigia_debit.HeaderText = "Ex."
        Me.tigia_debit.Name = "tigia_debit"
        '
        'pricenotaxvnd_debit
        '
        Me.pricenotaxvnd_debit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.Format = "N2"
        DataGridViewCellStyle62.NullValue = Nothing
        Me.pricenotaxvnd_debit.DefaultCellStyle = DataGridViewCellStyle62
        Me.pricenotaxvnd_debit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_debit.Name = "pricenotaxvnd_debit"
        '
        'taxprice_debit
        '
        Me.taxprice_debit.DataPropertyName = "taxprice"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle63.Format = "N2"
        DataGridViewCellStyle63.NullValue = Nothing
        Me.taxprice_debit.DefaultCellStyle = DataGridViewCellStyle63
        Me.taxprice_debit.HeaderText = "Tax"
        Me.taxprice_debit.Name = "taxprice_debit"
        '
        'pricethue_debit
        '
        Me.pricethue_debit.DataPropertyName = "pricethue"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle64.Format = "N2"
        DataGridViewCellStyle64.NullValue = Nothing
        Me.pricethue_debit.DefaultCellStyle = DataGridViewCellStyle64
        Me.pricethue_debit.HeaderText = "Price (Tax)"
        Me.pricethue_debit.Name = "pricethue_debit"
        '
        'price_debit
        '
        Me.price_debit.DataPropertyName = "price"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.Format = "N2"
        DataGridViewCellStyle65.NullValue = Nothing
        Me.price_debit.DefaultCellStyle = DataGridViewCellStyle65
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
        'approvedebit
        '
        Me.approvedebit.DataPropertyName = "approve"
        Me.approvedebit.HeaderText = "Approve"
        Me.approvedebit.Name = "approvedebit"
        '
        'userupdatedebit
        '
        Me.userupdatedebit.DataPropertyName = "userupdate"
        Me.userupdatedebit.HeaderText = "User update"
        Me.userupdatedebit.Name = "userupdatedebit"
        '
        'dateupdatedebit
        '
        Me.dateupdatedebit.DataPropertyName = "dateupdate"
        Me.dateupdatedebit.HeaderText = "Date update"
        Me.dateupdatedebit.Name = "dateupdatedebit"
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
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label165)
        Me.TabPage5.Controls.Add(Me.txtsumSelect1)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.chkBank)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.txtNoCredit)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.Controls.Add(Me.txtpricenotaxvndcredit)
        Me.TabPage5.Controls.Add(Me.Label247)
        Me.TabPage5.Controls.Add(Me.txtinvoicenocredit)
        Me.TabPage5.Controls.Add(Me.txtinvoicecredit)
        Me.TabPage5.Controls.Add(Me.chkpaycredit)
        Me.TabPage5.Controls.Add(Me.txtpricetaxcredit)
        Me.TabPage5.Controls.Add(Me.Label248)
        Me.TabPage5.Controls.Add(Me.cmdcancel_credit)
        Me.TabPage5.Controls.Add(Me.cmdok_credit)
        Me.TabPage5.Controls.Add(Me.cmdnguoccredit)
        Me.TabPage5.Controls.Add(Me.Label249)
        Me.TabPage5.Controls.Add(Me.txtexcredit)
        Me.TabPage5.Controls.Add(Me.Label250)
        Me.TabPage5.Controls.Add(Me.Label251)
        Me.TabPage5.Controls.Add(Me.chkoscredit)
        Me.TabPage5.Controls.Add(Me.Label253)
        Me.TabPage5.Controls.Add(Me.Label254)
        Me.TabPage5.Controls.Add(Me.txtunitpricecredit)
        Me.TabPage5.Controls.Add(Me.Label255)
        Me.TabPage5.Controls.Add(Me.txtquantitycredit)
        Me.TabPage5.Controls.Add(Me.txtremarkscredit)
        Me.TabPage5.Controls.Add(Me.txtpricecredit)
        Me.TabPage5.Controls.Add(Me.cbocuscredit)
        Me.TabPage5.Controls.Add(Me.txttaxcredit)
        Me.TabPage5.Controls.Add(Me.txtunitcredit)
        Me.TabPage5.Controls.Add(Me.cboitemcredit)
        Me.TabPage5.Controls.Add(Me.Label256)
        Me.TabPage5.Controls.Add(Me.Label257)
        Me.TabPage5.Controls.Add(Me.Label258)
        Me.TabPage5.Controls.Add(Me.Label259)
        Me.TabPage5.Controls.Add(Me.txtpricenotaxcredit)
        Me.TabPage5.Controls.Add(Me.Label260)
        Me.TabPage5.Controls.Add(Me.Label261)
        Me.TabPage5.Controls.Add(Me.txtcurrcredit)
        Me.TabPage5.Controls.Add(Me.Label262)
        Me.TabPage5.Controls.Add(Me.Label263)
        Me.TabPage5.Controls.Add(Me.dgdCreditGrid)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage5.TabIndex = 15
        Me.TabPage5.Text = "Credit Grid"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(82, 296)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 13)
        Me.Label27.TabIndex = 580
        Me.Label27.Text = "Bank"
        '
        'chkBank
        '
        Me.chkBank.AutoSize = True
        Me.chkBank.Location = New System.Drawing.Point(85, 317)
        Me.chkBank.Name = "chkBank"
        Me.chkBank.Size = New System.Drawing.Size(15, 14)
        Me.chkBank.TabIndex = 579
        Me.chkBank.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 13)
        Me.Label49.TabIndex = 578
        Me.Label49.Text = "No. Credit :"
        '
        'txtNoCredit
        '
        Me.txtNoCredit.BackColor = System.Drawing.Color.PowderBlue
        Me.txtNoCredit.Location = New System.Drawing.Point(71, 15)
        Me.txtNoCredit.Name = "txtNoCredit"
        Me.txtNoCredit.Size = New System.Drawing.Size(189, 20)
        Me.txtNoCredit.TabIndex = 577
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(11, 288)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(43, 26)
        Me.Label67.TabIndex = 573
        Me.Label67.Text = "Paid on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "behalf :"
        '
        'txtpricenotaxvndcredit
        '
        Me.txtpricenotaxvndcredit.Location = New System.Drawing.Point(572, 265)
        Me.txtpricenotaxvndcredit.Name = "txtpricenotaxvndcredit"
        Me.txtpricenotaxvndcredit.Size = New System.Drawing.Size(90, 20)
        Me.txtpricenotaxvndcredit.TabIndex = 571
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(564, 244)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(105, 13)
        Me.Label247.TabIndex = 572
        Me.Label247.Text = "Price no Tax (VND) :"
        '
        'txtinvoicenocredit
        '
        Me.txtinvoicenocredit.Location = New System.Drawing.Point(240, 311)
        Me.txtinvoicenocredit.Name = "txtinvoicenocredit"
        Me.txtinvoicenocredit.Size = New System.Drawing.Size(130, 20)
        Me.txtinvoicenocredit.TabIndex = 570
        '
        'txtinvoicecredit
        '
        Me.txtinvoicecredit.Location = New System.Drawing.Point(118, 311)
        Me.txtinvoicecredit.Name = "txtinvoicecredit"
        Me.txtinvoicecredit.Size = New System.Drawing.Size(116, 20)
        Me.txtinvoicecredit.TabIndex = 569
        '
        'chkpaycredit
        '
        Me.chkpaycredit.AutoSize = True
        Me.chkpaycredit.Location = New System.Drawing.Point(59, 317)
        Me.chkpaycredit.Name = "chkpaycredit"
        Me.chkpaycredit.Size = New System.Drawing.Size(15, 14)
        Me.chkpaycredit.TabIndex = 568
        Me.chkpaycredit.UseVisualStyleBackColor = True
        '
        'txtpricetaxcredit
        '
        Me.txtpricetaxcredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricetaxcredit.Location = New System.Drawing.Point(724, 265)
        Me.txtpricetaxcredit.Name = "txtpricetaxcredit"
        Me.txtpricetaxcredit.Size = New System.Drawing.Size(84, 20)
        Me.txtpricetaxcredit.TabIndex = 566
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(725, 246)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(64, 13)
        Me.Label248.TabIndex = 567
        Me.Label248.Text = "Price (Tax) :"
        '
        'cmdcancel_credit
        '
        Me.cmdcancel_credit.Location = New System.Drawing.Point(753, 308)
        Me.cmdcancel_credit.Name = "cmdcancel_credit"
        Me.cmdcancel_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel_credit.TabIndex = 565
        Me.cmdcancel_credit.Text = "Cancel"
        Me.cmdcancel_credit.UseVisualStyleBackColor = True
        '
        'cmdok_credit
        '
        Me.cmdok_credit.Location = New System.Drawing.Point(834, 308)
        Me.cmdok_credit.Name = "cmdok_credit"
        Me.cmdok_credit.Size = New System.Drawing.Size(75, 23)
        Me.cmdok_credit.TabIndex = 564
        Me.cmdok_credit.Text = "Ok"
        Me.cmdok_credit.UseVisualStyleBackColor = True
        '
        'cmdnguoccredit
        '
        Me.cmdnguoccredit.Location = New System.Drawing.Point(703, 264)
        Me.cmdnguoccredit.Name = "cmdnguoccredit"
        Me.cmdnguoccredit.Size = New System.Drawing.Size(17, 23)
        Me.cmdnguoccredit.TabIndex = 563
        Me.cmdnguoccredit.Text = "<"
        Me.cmdnguoccredit.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(527, 245)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(28, 13)
        Me.Label249.TabIndex = 562
        Me.Label249.Text = "Exc."
        '
        'txtexcredit
        '
        Me.txtexcredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtexcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtexcredit.Location = New System.Drawing.Point(526, 264)
        Me.txtexcredit.Name = "txtexcredit"
        Me.txtexcredit.Size = New System.Drawing.Size(40, 20)
        Me.txtexcredit.TabIndex = 544
        Me.txtexcredit.Text = "1"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(239, 295)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(51, 13)
        Me.Label250.TabIndex = 561
        Me.Label250.Text = "Inv. No. :"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(115, 295)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(85, 13)
        Me.Label251.TabIndex = 560
        Me.Label251.Text = "Date Received :"
        '
        'chkoscredit
        '
        Me.chkoscredit.AutoSize = True
        Me.chkoscredit.Location = New System.Drawing.Point(35, 317)
        Me.chkoscredit.Name = "chkoscredit"
        Me.chkoscredit.Size = New System.Drawing.Size(15, 14)
        Me.chkoscredit.TabIndex = 548
        Me.chkoscredit.UseVisualStyleBackColor = True
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(56, 295)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(28, 13)
        Me.Label253.TabIndex = 558
        Me.Label253.Text = "Pay."
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(384, 246)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(59, 13)
        Me.Label254.TabIndex = 553
        Me.Label254.Text = "Unit Price :"
        '
        'txtunitpricecredit
        '
        Me.txtunitpricecredit.Location = New System.Drawing.Point(387, 265)
        Me.txtunitpricecredit.Name = "txtunitpricecredit"
        Me.txtunitpricecredit.Size = New System.Drawing.Size(56, 20)
        Me.txtunitpricecredit.TabIndex = 542
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(353, 246)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(26, 13)
        Me.Label255.TabIndex = 552
        Me.Label255.Text = "Qty."
        '
        'txtquantitycredit
        '
        Me.txtquantitycredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtquantitycredit.Location = New System.Drawing.Point(355, 265)
        Me.txtquantitycredit.Name = "txtquantitycredit"
        Me.txtquantitycredit.Size = New System.Drawing.Size(30, 20)
        Me.txtquantitycredit.TabIndex = 541
        '
        'txtremarkscredit
        '
        Me.txtremarkscredit.Location = New System.Drawing.Point(376, 311)
        Me.txtremarkscredit.Name = "txtremarkscredit"
        Me.txtremarkscredit.Size = New System.Drawing.Size(372, 20)
        Me.txtremarkscredit.TabIndex = 547
        '
        'txtpricecredit
        '
        Me.txtpricecredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtpricecredit.Location = New System.Drawing.Point(812, 265)
        Me.txtpricecredit.Name = "txtpricecredit"
        Me.txtpricecredit.Size = New System.Drawing.Size(131, 20)
        Me.txtpricecredit.TabIndex = 546
        '
        'cbocuscredit
        '
        Me.cbocuscredit.DropDownWidth = 400
        Me.cbocuscredit.FormattingEnabled = True
        Me.cbocuscredit.Location = New System.Drawing.Point(14, 266)
        Me.cbocuscredit.Name = "cbocuscredit"
        Me.cbocuscredit.Size = New System.Drawing.Size(137, 21)
        Me.cbocuscredit.TabIndex = 537
        '
        'txttaxcredit
        '
        Me.txttaxcredit.BackColor = System.Drawing.SystemColors.Window
        Me.txttaxcredit.Location = New System.Drawing.Point(665, 265)
        Me.txttaxcredit.Name = "txttaxcredit"
        Me.txttaxcredit.Size = New System.Drawing.Size(33, 20)
        Me.txttaxcredit.TabIndex = 545
        '
        'txtunitcredit
        '
        Me.txtunitcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunitcredit.Location = New System.Drawing.Point(322, 265)
        Me.txtunitcredit.Name = "txtunitcredit"
        Me.txtunitcredit.Size = New System.Drawing.Size(32, 20)
        Me.txtunitcredit.TabIndex = 540
        '
        'cboitemcredit
        '
        Me.cboitemcredit.DropDownWidth = 300
        Me.cboitemcredit.FormattingEnabled = True
        Me.cboitemcredit.Location = New System.Drawing.Point(155, 265)
        Me.cboitemcredit.Name = "cboitemcredit"
        Me.cboitemcredit.Size = New System.Drawing.Size(134, 21)
        Me.cboitemcredit.TabIndex = 538
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(375, 292)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(55, 13)
        Me.Label256.TabIndex = 557
        Me.Label256.Text = "Remarks :"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(813, 245)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(66, 13)
        Me.Label257.TabIndex = 556
        Me.Label257.Text = "Price (VND):"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(667, 246)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(31, 13)
        Me.Label258.TabIndex = 555
        Me.Label258.Text = "Tax :"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(448, 246)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(73, 13)
        Me.Label259.TabIndex = 554
        Me.Label259.Text = "Price no Tax :"
        '
        'txtpricenotaxcredit
        '
        Me.txtpricenotaxcredit.Location = New System.Drawing.Point(451, 265)
        Me.txtpricenotaxcredit.Name = "txtpricenotaxcredit"
        Me.txtpricenotaxcredit.Size = New System.Drawing.Size(70, 20)
        Me.txtpricenotaxcredit.TabIndex = 543
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(319, 246)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(26, 13)
        Me.Label260.TabIndex = 551
        Me.Label260.Text = "Unit"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(292, 246)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(29, 13)
        Me.Label261.TabIndex = 550
        Me.Label261.Text = "Curr."
        '
        'txtcurrcredit
        '
        Me.txtcurrcredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcurrcredit.Location = New System.Drawing.Point(291, 265)
        Me.txtcurrcredit.Name = "txtcurrcredit"
        Me.txtcurrcredit.Size = New System.Drawing.Size(30, 20)
        Me.txtcurrcredit.TabIndex = 539
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(152, 246)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(35, 13)
        Me.Label262.TabIndex = 549
        Me.Label262.Text = "Items."
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(14, 246)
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
        Me.dgdCreditGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.logisticsfreightid_credit, Me.logisticsid_credit, Me.customerid_credit, Me.company_credit, Me.itemid_credit, Me.Item_credit, Me.currency_credit, Me.containertype_credit, Me.quantity_credit, Me.unitprice_credit, Me.pricetruocthue_credit, Me.tigia_credit, Me.pricenotaxvnd_credit, Me.taxprice_credit, Me.pricethue_credit, Me.price_credit, Me.note_credit, Me.paycheck_credit, Me.Os_credit, Me.bank, Me.ngay_credit, Me.ngayhoadon_credit, Me.approvecredit, Me.userupdatecredit, Me.dateupdatecredit})
        Me.dgdCreditGrid.ContextMenuStrip = Me.ContextMenuStrip5
        Me.dgdCreditGrid.Location = New System.Drawing.Point(6, 52)
        Me.dgdCreditGrid.Name = "dgdCreditGrid"
        Me.dgdCreditGrid.Size = New System.Drawing.Size(1055, 175)
        Me.dgdCreditGrid.TabIndex = 535
        '
        'logisticsfreightid_credit
        '
        Me.logisticsfreightid_credit.DataPropertyName = "logisticsfreightid"
        Me.logisticsfreightid_credit.HeaderText = "logisticsfreightid"
        Me.logisticsfreightid_credit.Name = "logisticsfreightid_credit"
        Me.logisticsfreightid_credit.Visible = False
        '
        'logisticsid_credit
        '
        Me.logisticsid_credit.DataPropertyName = "logisticsid"
        Me.logisticsid_credit.HeaderText = "logisticsid"
        Me.logisticsid_credit.Name = "logisticsid_credit"
        Me.logisticsid_credit.Visible = False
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
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle76.Format = "N2"
        DataGridViewCellStyle76.NullValue = Nothing
        Me.unitprice_credit.DefaultCellStyle = DataGridViewCellStyle76
        Me.unitprice_credit.HeaderText = "Unit price"
        Me.unitprice_credit.Name = "unitprice_credit"
        '
        'pricetruocthue_credit
        '
        Me.pricetruocthue_credit.DataPropertyName = "pricetruocthue"
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle77.Format = "N2"
        DataGridViewCellStyle77.NullValue = Nothing
        Me.pricetruocthue_credit.DefaultCellStyle = DataGridViewCellStyle77
        Me.pricetruocthue_credit.HeaderText = "Price (no tax)"
        Me.pricetruocthue_credit.Name = "pricetruocthue_credit"
        '
        'tigia_credit
        '
        Me.tigia_credit.DataPropertyName = "tigia"
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle78.Format = "N2"
        DataGridViewCellStyle78.NullValue = Nothing
        Me.tigia_credit.DefaultCellStyle = DataGridViewCellStyle78
        Me.tigia_credit.HeaderText = "Ex."
        Me.tigia_credit.Name = "tigia_credit"
        '
        'pricenotaxvnd_credit
        '
        Me.pricenotaxvnd_credit.DataPropertyName = "pricenotaxvnd"
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle79.Format = "N2"
        DataGridViewCellStyle79.NullValue = Nothing
        Me.pricenotaxvnd_credit.DefaultCellStyle = DataGridViewCellStyle79
        Me.pricenotaxvnd_credit.HeaderText = "Price (no tax) VND"
        Me.pricenotaxvnd_credit.Name = "pricenotaxvnd_credit"
        '
        'taxprice_credit
        '
        Me.taxprice_credit.DataPropertyName = "taxprice"
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle80.Format = "N2"
        DataGridViewCellStyle80.NullValue = Nothing
        Me.taxprice_credit.DefaultCellStyle = DataGridViewCellStyle80
        Me.taxprice_credit.HeaderText = "Tax"
        Me.taxprice_credit.Name = "taxprice_credit"
        '
        'pricethue_credit
        '
        Me.pricethue_credit.DataPropertyName = "pricethue"
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle81.Format = "N2"
        DataGridViewCellStyle81.NullValue = Nothing
        Me.pricethue_credit.DefaultCellStyle = DataGridViewCellStyle81
        Me.pricethue_credit.HeaderText = "Price (Tax)"
        Me.pricethue_credit.Name = "pricethue_credit"
        '
        'price_credit
        '
        Me.price_credit.DataPropertyName = "price"
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle82.Format = "N2"
        DataGridViewCellStyle82.NullValue = Nothing
        Me.price_credit.DefaultCellStyle = DataGridViewCellStyle82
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
        'bank
        '
        Me.bank.DataPropertyName = "bank"
        Me.bank.HeaderText = "Bank"
        Me.bank.Name = "bank"
        Me.bank.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.bank.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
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
        'approvecredit
        '
        Me.approvecredit.DataPropertyName = "approve"
        Me.approvecredit.HeaderText = "Approve"
        Me.approvecredit.Name = "approvecredit"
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
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.chkinTheodoi)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.txtbangoc)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.txtngaychungtu)
        Me.TabPage2.Controls.Add(Me.dgdtheodoi)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.txtValidUser)
        Me.TabPage2.Controls.Add(Me.cmdselect)
        Me.TabPage2.Controls.Add(Me.cboUser)
        Me.TabPage2.Controls.Add(Me.cmdcanceltheodoi)
        Me.TabPage2.Controls.Add(Me.cmdoktheodoi)
        Me.TabPage2.Controls.Add(Me.txtTimer)
        Me.TabPage2.Controls.Add(Me.cboitems)
        Me.TabPage2.Controls.Add(Me.txtRemarks_theodoi)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage2.TabIndex = 16
        Me.TabPage2.Text = "Theo dõi lô hàng"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(2, 332)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 26)
        Me.Label30.TabIndex = 552
        Me.Label30.Text = "Timer :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Thông báo)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 264)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 26)
        Me.Label28.TabIndex = 551
        Me.Label28.Text = "Remarks :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Loại chứng từ)"
        '
        'chkinTheodoi
        '
        Me.chkinTheodoi.AutoSize = True
        Me.chkinTheodoi.Location = New System.Drawing.Point(696, 234)
        Me.chkinTheodoi.Name = "chkinTheodoi"
        Me.chkinTheodoi.Size = New System.Drawing.Size(47, 17)
        Me.chkinTheodoi.TabIndex = 550
        Me.chkinTheodoi.Text = "Print"
        Me.chkinTheodoi.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(636, 213)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 549
        Me.Label38.Text = "(Bản gốc)"
        '
        'txtbangoc
        '
        Me.txtbangoc.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtbangoc.Location = New System.Drawing.Point(641, 232)
        Me.txtbangoc.MaxLength = 11
        Me.txtbangoc.Name = "txtbangoc"
        Me.txtbangoc.Size = New System.Drawing.Size(46, 20)
        Me.txtbangoc.TabIndex = 548
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(505, 214)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 547
        Me.Label39.Text = "(Ngày chứng từ)"
        '
        'txtngaychungtu
        '
        Me.txtngaychungtu.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtngaychungtu.Location = New System.Drawing.Point(505, 233)
        Me.txtngaychungtu.MaxLength = 11
        Me.txtngaychungtu.Name = "txtngaychungtu"
        Me.txtngaychungtu.Size = New System.Drawing.Size(130, 20)
        Me.txtngaychungtu.TabIndex = 546
        '
        'dgdtheodoi
        '
        Me.dgdtheodoi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdtheodoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdtheodoi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.outboundid_Theodoi, Me.logisticsid, Me.theodoilohangID, Me.items, Me.remarks, Me.Timer, Me.ngaychungtu, Me.bangoc, Me.intheodoi, Me.validUser, Me.userupdate_theodoi, Me.dateupdate_theodoi})
        Me.dgdtheodoi.ContextMenuStrip = Me.ContextMenuStrip6
        Me.dgdtheodoi.Location = New System.Drawing.Point(6, 6)
        Me.dgdtheodoi.Name = "dgdtheodoi"
        Me.dgdtheodoi.Size = New System.Drawing.Size(1055, 189)
        Me.dgdtheodoi.TabIndex = 539
        '
        'outboundid_Theodoi
        '
        Me.outboundid_Theodoi.DataPropertyName = "outboundid"
        Me.outboundid_Theodoi.HeaderText = "outboundid"
        Me.outboundid_Theodoi.Name = "outboundid_Theodoi"
        Me.outboundid_Theodoi.Visible = False
        '
        'logisticsid
        '
        Me.logisticsid.DataPropertyName = "logisticsid"
        Me.logisticsid.HeaderText = "logisticsid"
        Me.logisticsid.Name = "logisticsid"
        Me.logisticsid.Visible = False
        '
        'theodoilohangID
        '
        Me.theodoilohangID.DataPropertyName = "theodoilohanglogisticsid"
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
        Me.remarks.HeaderText = "Remarks (loại chứng từ)"
        Me.remarks.Name = "remarks"
        '
        'Timer
        '
        Me.Timer.DataPropertyName = "Timer"
        Me.Timer.HeaderText = "Timer (ngày thông báo)"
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
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem3, Me.EditToolStripMenuItem4, Me.DeleteToolStripMenuItem4})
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
        'DeleteToolStripMenuItem4
        '
        Me.DeleteToolStripMenuItem4.Name = "DeleteToolStripMenuItem4"
        Me.DeleteToolStripMenuItem4.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem4.Text = "Delete"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(219, 337)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 13)
        Me.Label17.TabIndex = 538
        Me.Label17.Text = "(ddmmyy ->081113)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(19, 214)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 537
        Me.Label32.Text = "User :"
        '
        'txtValidUser
        '
        Me.txtValidUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidUser.Location = New System.Drawing.Point(256, 209)
        Me.txtValidUser.Name = "txtValidUser"
        Me.txtValidUser.Size = New System.Drawing.Size(243, 22)
        Me.txtValidUser.TabIndex = 536
        '
        'cmdselect
        '
        Me.cmdselect.ForeColor = System.Drawing.Color.Navy
        Me.cmdselect.Location = New System.Drawing.Point(213, 206)
        Me.cmdselect.Name = "cmdselect"
        Me.cmdselect.Size = New System.Drawing.Size(27, 23)
        Me.cmdselect.TabIndex = 535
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
        Me.cboUser.Location = New System.Drawing.Point(81, 207)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(126, 24)
        Me.cboUser.TabIndex = 534
        '
        'cmdcanceltheodoi
        '
        Me.cmdcanceltheodoi.Location = New System.Drawing.Point(425, 332)
        Me.cmdcanceltheodoi.Name = "cmdcanceltheodoi"
        Me.cmdcanceltheodoi.Size = New System.Drawing.Size(75, 23)
        Me.cmdcanceltheodoi.TabIndex = 529
        Me.cmdcanceltheodoi.Text = "Cancel"
        Me.cmdcanceltheodoi.UseVisualStyleBackColor = True
        '
        'cmdoktheodoi
        '
        Me.cmdoktheodoi.Location = New System.Drawing.Point(344, 331)
        Me.cmdoktheodoi.Name = "cmdoktheodoi"
        Me.cmdoktheodoi.Size = New System.Drawing.Size(75, 23)
        Me.cmdoktheodoi.TabIndex = 528
        Me.cmdoktheodoi.Text = "Ok"
        Me.cmdoktheodoi.UseVisualStyleBackColor = True
        '
        'txtTimer
        '
        Me.txtTimer.Location = New System.Drawing.Point(81, 334)
        Me.txtTimer.MaxLength = 11
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(130, 20)
        Me.txtTimer.TabIndex = 526
        '
        'cboitems
        '
        Me.cboitems.DropDownWidth = 400
        Me.cboitems.FormattingEnabled = True
        Me.cboitems.Items.AddRange(New Object() {"NGAY KH NHAN HOA DON", "NGAY PHAT LENH", "NGUOI LIEN LAC", "EMAIL LIEN LAC", "NGAY MO FILE", "NGAY DONG FILE", "NGAY GUI THONG BAO", "NGAY DUA CHUNG TU CHO KHACH HANG", "NHAP KHO", "XUAT KHO"})
        Me.cboitems.Location = New System.Drawing.Point(81, 237)
        Me.cboitems.Name = "cboitems"
        Me.cboitems.Size = New System.Drawing.Size(418, 21)
        Me.cboitems.TabIndex = 522
        '
        'txtRemarks_theodoi
        '
        Me.txtRemarks_theodoi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks_theodoi.Location = New System.Drawing.Point(81, 264)
        Me.txtRemarks_theodoi.Multiline = True
        Me.txtRemarks_theodoi.Name = "txtRemarks_theodoi"
        Me.txtRemarks_theodoi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarks_theodoi.Size = New System.Drawing.Size(1172, 65)
        Me.txtRemarks_theodoi.TabIndex = 523
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 524
        Me.Label29.Text = "Items :"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtprofit)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.txttongchi)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.txttongthu)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage3.TabIndex = 17
        Me.TabPage3.Text = "Profit"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtprofit
        '
        Me.txtprofit.Location = New System.Drawing.Point(117, 101)
        Me.txtprofit.Name = "txtprofit"
        Me.txtprofit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtprofit.Size = New System.Drawing.Size(176, 20)
        Me.txtprofit.TabIndex = 253
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label35.Location = New System.Drawing.Point(37, 104)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 13)
        Me.Label35.TabIndex = 254
        Me.Label35.Text = "Profit :"
        '
        'txttongchi
        '
        Me.txttongchi.Location = New System.Drawing.Point(117, 62)
        Me.txttongchi.Name = "txttongchi"
        Me.txttongchi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongchi.Size = New System.Drawing.Size(176, 20)
        Me.txttongchi.TabIndex = 251
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label34.Location = New System.Drawing.Point(37, 65)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 13)
        Me.Label34.TabIndex = 252
        Me.Label34.Text = "Total Credit :"
        '
        'txttongthu
        '
        Me.txttongthu.Location = New System.Drawing.Point(118, 24)
        Me.txttongthu.Name = "txttongthu"
        Me.txttongthu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttongthu.Size = New System.Drawing.Size(176, 20)
        Me.txttongthu.TabIndex = 249
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label36.Location = New System.Drawing.Point(38, 27)
        Me.Label36.Name = "Label36"
    End Sub

End Class

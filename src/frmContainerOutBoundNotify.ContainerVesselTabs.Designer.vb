Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.txtquantity1.Name = "txtquantity1"
        Me.txtquantity1.Size = New System.Drawing.Size(45, 20)
        Me.txtquantity1.TabIndex = 305
        '
        'txtType
        '
        Me.txtType.FormattingEnabled = True
        Me.txtType.Items.AddRange(New Object() {"20DC", "40DC", "40HC", "40RH", "45HC", "20RF", "40RF", "20OT", "40OT", "20FR", "40FR"})
        Me.txtType.Location = New System.Drawing.Point(140, 6)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(80, 21)
        Me.txtType.TabIndex = 304
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.ForeColor = System.Drawing.Color.Blue
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(31, 62)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(48, 13)
        Me.Label152.TabIndex = 302
        Me.Label152.Text = "Volumn :"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label152, "Volumn")
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.ForeColor = System.Drawing.Color.Blue
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(32, 35)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(32, 13)
        Me.Label151.TabIndex = 301
        Me.Label151.Text = "GW :"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label151, "Gross weight")
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.ForeColor = System.Drawing.Color.Blue
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(32, 9)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(52, 13)
        Me.Label150.TabIndex = 300
        Me.Label150.Text = "Quantity :"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label150, "Quantity")
        '
        'TXTVOLUMN
        '
        Me.TXTVOLUMN.Location = New System.Drawing.Point(90, 59)
        Me.TXTVOLUMN.Name = "TXTVOLUMN"
        Me.TXTVOLUMN.Size = New System.Drawing.Size(482, 20)
        Me.TXTVOLUMN.TabIndex = 299
        '
        'TXTGW
        '
        Me.TXTGW.Location = New System.Drawing.Point(90, 32)
        Me.TXTGW.Name = "TXTGW"
        Me.TXTGW.Size = New System.Drawing.Size(130, 20)
        Me.TXTGW.TabIndex = 298
        '
        'TXTQUANTITY
        '
        Me.TXTQUANTITY.Location = New System.Drawing.Point(90, 6)
        Me.TXTQUANTITY.Name = "TXTQUANTITY"
        Me.TXTQUANTITY.Size = New System.Drawing.Size(45, 20)
        Me.TXTQUANTITY.TabIndex = 297
        '
        'txts4
        '
        Me.txts4.Location = New System.Drawing.Point(741, 227)
        Me.txts4.Name = "txts4"
        Me.txts4.Size = New System.Drawing.Size(104, 20)
        Me.txts4.TabIndex = 60
        '
        'txts3
        '
        Me.txts3.Location = New System.Drawing.Point(741, 205)
        Me.txts3.Name = "txts3"
        Me.txts3.Size = New System.Drawing.Size(104, 20)
        Me.txts3.TabIndex = 58
        '
        'txts2
        '
        Me.txts2.Location = New System.Drawing.Point(741, 183)
        Me.txts2.Name = "txts2"
        Me.txts2.Size = New System.Drawing.Size(104, 20)
        Me.txts2.TabIndex = 56
        '
        'txts1
        '
        Me.txts1.Location = New System.Drawing.Point(741, 160)
        Me.txts1.Name = "txts1"
        Me.txts1.Size = New System.Drawing.Size(104, 20)
        Me.txts1.TabIndex = 54
        '
        'txtc4
        '
        Me.txtc4.Location = New System.Drawing.Point(573, 227)
        Me.txtc4.Name = "txtc4"
        Me.txtc4.Size = New System.Drawing.Size(166, 20)
        Me.txtc4.TabIndex = 59
        '
        'txtc3
        '
        Me.txtc3.Location = New System.Drawing.Point(573, 205)
        Me.txtc3.Name = "txtc3"
        Me.txtc3.Size = New System.Drawing.Size(166, 20)
        Me.txtc3.TabIndex = 57
        '
        'txtc2
        '
        Me.txtc2.Location = New System.Drawing.Point(573, 183)
        Me.txtc2.Name = "txtc2"
        Me.txtc2.Size = New System.Drawing.Size(166, 20)
        Me.txtc2.TabIndex = 55
        '
        'txtc1
        '
        Me.txtc1.Location = New System.Drawing.Point(573, 160)
        Me.txtc1.Name = "txtc1"
        Me.txtc1.Size = New System.Drawing.Size(166, 20)
        Me.txtc1.TabIndex = 53
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.ForeColor = System.Drawing.Color.Blue
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(502, 230)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(70, 13)
        Me.Label148.TabIndex = 296
        Me.Label148.Text = "Cont/Seal 4 :"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label148, "Hạn cuối lấy Container rỗng")
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.Color.Blue
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(502, 208)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(70, 13)
        Me.Label147.TabIndex = 295
        Me.Label147.Text = "Cont/Seal 3 :"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label147, "Hạn cuối lấy Container rỗng")
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ForeColor = System.Drawing.Color.Blue
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(502, 186)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(70, 13)
        Me.Label146.TabIndex = 294
        Me.Label146.Text = "Cont/Seal 2 :"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label146, "Hạn cuối lấy Container rỗng")
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ForeColor = System.Drawing.Color.Blue
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(502, 163)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(70, 13)
        Me.Label145.TabIndex = 293
        Me.Label145.Text = "Cont/Seal 1 :"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label145, "Hạn cuối lấy Container rỗng")
        '
        'cboEmptyContainerPlace
        '
        Me.cboEmptyContainerPlace.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmptyContainerPlace.FormattingEnabled = True
        Me.cboEmptyContainerPlace.Items.AddRange(New Object() {"CÁT LÁI", "NEW PORT", "ICD SÓNG THẦN", "ICD PHƯỚC LONG", "ICD TRANSIMEX", "ICD BIÊN HÒA ", "PHÚC LONG DEPOT", "KHÁNH HỘI PORT", "Z1", "VINATRAN", "SADACO", "LINH XUÂN"})
        Me.cboEmptyContainerPlace.Location = New System.Drawing.Point(90, 108)
        Me.cboEmptyContainerPlace.Name = "cboEmptyContainerPlace"
        Me.cboEmptyContainerPlace.Size = New System.Drawing.Size(213, 25)
        Me.cboEmptyContainerPlace.TabIndex = 41
        '
        'lblEmptyContainerPlace
        '
        Me.lblEmptyContainerPlace.AutoSize = True
        Me.lblEmptyContainerPlace.ForeColor = System.Drawing.Color.Maroon
        Me.lblEmptyContainerPlace.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmptyContainerPlace.Location = New System.Drawing.Point(11, 111)
        Me.lblEmptyContainerPlace.Name = "lblEmptyContainerPlace"
        Me.lblEmptyContainerPlace.Size = New System.Drawing.Size(77, 13)
        Me.lblEmptyContainerPlace.TabIndex = 101
        Me.lblEmptyContainerPlace.Text = "Supply Depot :"
        Me.lblEmptyContainerPlace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblEmptyContainerPlace, "Đề nghị lấy Container rỗng tại")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label108)
        Me.GroupBox6.Controls.Add(Me.DTPNgayCapCont)
        Me.GroupBox6.Controls.Add(Me.txtReturnPlace)
        Me.GroupBox6.Controls.Add(Me.Label107)
        Me.GroupBox6.Controls.Add(Me.lblCumtomsLiquidate)
        Me.GroupBox6.Controls.Add(Me.txtCustomsLiquidate)
        Me.GroupBox6.Controls.Add(Me.txtPackingWay)
        Me.GroupBox6.Controls.Add(Me.lblPackingWay)
        Me.GroupBox6.Location = New System.Drawing.Point(18, 135)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(472, 113)
        Me.GroupBox6.TabIndex = 48
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Other Info"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.Blue
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(70, 17)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(69, 13)
        Me.Label108.TabIndex = 292
        Me.Label108.Text = "Supply date :"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label108, "Hạn cuối lấy Container rỗng")
        '
        'DTPNgayCapCont
        '
        Me.DTPNgayCapCont.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPNgayCapCont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPNgayCapCont.Location = New System.Drawing.Point(141, 14)
        Me.DTPNgayCapCont.Name = "DTPNgayCapCont"
        Me.DTPNgayCapCont.Size = New System.Drawing.Size(130, 25)
        Me.DTPNgayCapCont.TabIndex = 49
        '
        'txtReturnPlace
        '
        Me.txtReturnPlace.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnPlace.ForeColor = System.Drawing.Color.Blue
        Me.txtReturnPlace.Location = New System.Drawing.Point(141, 85)
        Me.txtReturnPlace.Name = "txtReturnPlace"
        Me.txtReturnPlace.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReturnPlace.Size = New System.Drawing.Size(323, 25)
        Me.txtReturnPlace.TabIndex = 52
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.ForeColor = System.Drawing.Color.Blue
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(16, 87)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(123, 26)
        Me.Label107.TabIndex = 981
        Me.Label107.Text = "Container Return Place :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Place of stuffing :"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label107, "Đề nghị trả Container rỗng tại")
        '
        'txtPackingWay
        '
        Me.txtPackingWay.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPackingWay.ForeColor = System.Drawing.Color.Blue
        Me.txtPackingWay.Location = New System.Drawing.Point(141, 39)
        Me.txtPackingWay.Name = "txtPackingWay"
        Me.txtPackingWay.Size = New System.Drawing.Size(323, 25)
        Me.txtPackingWay.TabIndex = 50
        '
        'lblPackingWay
        '
        Me.lblPackingWay.AutoSize = True
        Me.lblPackingWay.BackColor = System.Drawing.Color.Transparent
        Me.lblPackingWay.ForeColor = System.Drawing.Color.Blue
        Me.lblPackingWay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPackingWay.Location = New System.Drawing.Point(7, 43)
        Me.lblPackingWay.Name = "lblPackingWay"
        Me.lblPackingWay.Size = New System.Drawing.Size(132, 13)
        Me.lblPackingWay.TabIndex = 851
        Me.lblPackingWay.Text = "Method  Cargo Operation :"
        Me.lblPackingWay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPackingWay, "Phương Án Làm Hàng")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(10, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "Max W. Local :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label11, "Trọng lượng hàng cho phép/ Cảng nội địa")
        '
        'txtMWL
        '
        Me.txtMWL.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMWL.ForeColor = System.Drawing.Color.Blue
        Me.txtMWL.Location = New System.Drawing.Point(90, 85)
        Me.txtMWL.Multiline = True
        Me.txtMWL.Name = "txtMWL"
        Me.txtMWL.Size = New System.Drawing.Size(213, 22)
        Me.txtMWL.TabIndex = 39
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(304, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 94
        Me.Label10.Text = "Max W. M.P :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label10, "Trọng lượng hàng cho phép/Cảng chính")
        '
        'txtMWMP
        '
        Me.txtMWMP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMWMP.ForeColor = System.Drawing.Color.Blue
        Me.txtMWMP.Location = New System.Drawing.Point(377, 86)
        Me.txtMWMP.Multiline = True
        Me.txtMWMP.Name = "txtMWMP"
        Me.txtMWMP.Size = New System.Drawing.Size(195, 22)
        Me.txtMWMP.TabIndex = 40
        '
        'chkFOBCargo
        '
        Me.chkFOBCargo.AutoSize = True
        Me.chkFOBCargo.Location = New System.Drawing.Point(672, 135)
        Me.chkFOBCargo.Name = "chkFOBCargo"
        Me.chkFOBCargo.Size = New System.Drawing.Size(78, 17)
        Me.chkFOBCargo.TabIndex = 46
        Me.chkFOBCargo.Text = "FOB Cargo"
        Me.chkFOBCargo.UseVisualStyleBackColor = True
        '
        'chkSlotExchange
        '
        Me.chkSlotExchange.AutoSize = True
        Me.chkSlotExchange.Location = New System.Drawing.Point(762, 134)
        Me.chkSlotExchange.Name = "chkSlotExchange"
        Me.chkSlotExchange.Size = New System.Drawing.Size(90, 17)
        Me.chkSlotExchange.TabIndex = 47
        Me.chkSlotExchange.Text = "S. Exchange "
        Me.ToolTip1.SetToolTip(Me.chkSlotExchange, "Slot Exchange")
        Me.chkSlotExchange.UseVisualStyleBackColor = True
        '
        'chkSOC
        '
        Me.chkSOC.AutoSize = True
        Me.chkSOC.Location = New System.Drawing.Point(762, 117)
        Me.chkSOC.Name = "chkSOC"
        Me.chkSOC.Size = New System.Drawing.Size(48, 17)
        Me.chkSOC.TabIndex = 44
        Me.chkSOC.Text = "SOC"
        Me.chkSOC.UseVisualStyleBackColor = True
        '
        'chkEmptyMoving
        '
        Me.chkEmptyMoving.AutoSize = True
        Me.chkEmptyMoving.Location = New System.Drawing.Point(672, 115)
        Me.chkEmptyMoving.Name = "chkEmptyMoving"
        Me.chkEmptyMoving.Size = New System.Drawing.Size(93, 17)
        Me.chkEmptyMoving.TabIndex = 43
        Me.chkEmptyMoving.Text = "Empty Moving"
        Me.chkEmptyMoving.UseVisualStyleBackColor = True
        '
        'chkTranSiteCargo
        '
        Me.chkTranSiteCargo.AutoSize = True
        Me.chkTranSiteCargo.Location = New System.Drawing.Point(575, 134)
        Me.chkTranSiteCargo.Name = "chkTranSiteCargo"
        Me.chkTranSiteCargo.Size = New System.Drawing.Size(97, 17)
        Me.chkTranSiteCargo.TabIndex = 45
        Me.chkTranSiteCargo.Text = "TranSite Cargo"
        Me.chkTranSiteCargo.UseVisualStyleBackColor = True
        '
        'chkLoCalcargo
        '
        Me.chkLoCalcargo.AutoSize = True
        Me.chkLoCalcargo.Location = New System.Drawing.Point(575, 116)
        Me.chkLoCalcargo.Name = "chkLoCalcargo"
        Me.chkLoCalcargo.Size = New System.Drawing.Size(83, 17)
        Me.chkLoCalcargo.TabIndex = 42
        Me.chkLoCalcargo.Text = "Local Cargo"
        Me.chkLoCalcargo.UseVisualStyleBackColor = True
        '
        'txtVentilation
        '
        Me.txtVentilation.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVentilation.ForeColor = System.Drawing.Color.Blue
        Me.txtVentilation.Location = New System.Drawing.Point(723, 38)
        Me.txtVentilation.MaxLength = 50
        Me.txtVentilation.Name = "txtVentilation"
        Me.txtVentilation.Size = New System.Drawing.Size(122, 25)
        Me.txtVentilation.TabIndex = 37
        '
        'lblVentilation
        '
        Me.lblVentilation.AutoSize = True
        Me.lblVentilation.ForeColor = System.Drawing.Color.Blue
        Me.lblVentilation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVentilation.Location = New System.Drawing.Point(661, 41)
        Me.lblVentilation.Name = "lblVentilation"
        Me.lblVentilation.Size = New System.Drawing.Size(62, 13)
        Me.lblVentilation.TabIndex = 81
        Me.lblVentilation.Text = "Ventilation :"
        Me.lblVentilation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblVentilation, "Thông Gió")
        '
        'SpencialEquipment
        '
        Me.SpencialEquipment.AutoSize = True
        Me.SpencialEquipment.BackColor = System.Drawing.Color.Transparent
        Me.SpencialEquipment.ForeColor = System.Drawing.Color.Blue
        Me.SpencialEquipment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SpencialEquipment.Location = New System.Drawing.Point(633, 67)
        Me.SpencialEquipment.Name = "SpencialEquipment"
        Me.SpencialEquipment.Size = New System.Drawing.Size(89, 13)
        Me.SpencialEquipment.TabIndex = 79
        Me.SpencialEquipment.Text = "Type Of Moving :"
        Me.SpencialEquipment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.SpencialEquipment, "Yêu Cầu Đặc Biệt")
        '
        'txtSpencialEquipment
        '
        Me.txtSpencialEquipment.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpencialEquipment.ForeColor = System.Drawing.Color.Blue
        Me.txtSpencialEquipment.Location = New System.Drawing.Point(723, 63)
        Me.txtSpencialEquipment.Name = "txtSpencialEquipment"
        Me.txtSpencialEquipment.Size = New System.Drawing.Size(122, 25)
        Me.txtSpencialEquipment.TabIndex = 38
        '
        'lblCold
        '
        Me.lblCold.AutoSize = True
        Me.lblCold.BackColor = System.Drawing.Color.Transparent
        Me.lblCold.ForeColor = System.Drawing.Color.Blue
        Me.lblCold.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCold.Location = New System.Drawing.Point(682, 18)
        Me.lblCold.Name = "lblCold"
        Me.lblCold.Size = New System.Drawing.Size(40, 13)
        Me.lblCold.TabIndex = 72
        Me.lblCold.Text = "Temp :"
        Me.lblCold.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblCold, "Nhiệt Độ Lạnh")
        '
        'txtCold
        '
        Me.txtCold.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCold.ForeColor = System.Drawing.Color.Blue
        Me.txtCold.Location = New System.Drawing.Point(723, 15)
        Me.txtCold.Name = "txtCold"
        Me.txtCold.Size = New System.Drawing.Size(122, 25)
        Me.txtCold.TabIndex = 36
        '
        'tbcCongTy
        '
        Me.tbcCongTy.BackColor = System.Drawing.Color.PaleGreen
        Me.tbcCongTy.Controls.Add(Me.txtBKcarrier)
        Me.tbcCongTy.Controls.Add(Me.Label158)
        Me.tbcCongTy.Controls.Add(Me.GroupBox3)
        Me.tbcCongTy.Controls.Add(Me.txtfileno)
        Me.tbcCongTy.Controls.Add(Me.cboshippingline)
        Me.tbcCongTy.Controls.Add(Me.chkCheckOrder)
        Me.tbcCongTy.Controls.Add(Me.cmdGetBookingNo)
        Me.tbcCongTy.Controls.Add(Me.chkDalayLenh)
        Me.tbcCongTy.Controls.Add(Me.chkBookingOnlineInfo)
        Me.tbcCongTy.Controls.Add(Me.grpBookingOnline)
        Me.tbcCongTy.Controls.Add(Me.cboMarket)
        Me.tbcCongTy.Controls.Add(Me.Label4)
        Me.tbcCongTy.Controls.Add(Me.GroupBox4)
        Me.tbcCongTy.Controls.Add(Me.cboDestination)
        Me.tbcCongTy.Controls.Add(Me.cboPortOfUnLoading)
        Me.tbcCongTy.Controls.Add(Me.lblPortOfUnLoading)
        Me.tbcCongTy.Controls.Add(Me.lblDestination)
        Me.tbcCongTy.Controls.Add(Me.cboRepresentative)
        Me.tbcCongTy.Controls.Add(Me.cboCommondity)
        Me.tbcCongTy.Controls.Add(Me.cboCompany)
        Me.tbcCongTy.Controls.Add(Me.txtServiceContract)
        Me.tbcCongTy.Controls.Add(Me.txtBookingNo)
        Me.tbcCongTy.Controls.Add(Me.Label3)
        Me.tbcCongTy.Controls.Add(Me.Label144)
        Me.tbcCongTy.Controls.Add(Me.lblBookingNo)
        Me.tbcCongTy.Controls.Add(Me.Label101)
        Me.tbcCongTy.Controls.Add(Me.lblcompany)
        Me.tbcCongTy.Controls.Add(Me.txtServiceFeeder)
        Me.tbcCongTy.Controls.Add(Me.Label143)
        Me.tbcCongTy.Controls.Add(Me.Label23)
        Me.tbcCongTy.Controls.Add(Me.lblRepresentative)
        Me.tbcCongTy.ForeColor = System.Drawing.Color.Blue
        Me.tbcCongTy.Location = New System.Drawing.Point(4, 22)
        Me.tbcCongTy.Name = "tbcCongTy"
        Me.tbcCongTy.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcCongTy.Size = New System.Drawing.Size(997, 312)
        Me.tbcCongTy.TabIndex = 0
        Me.tbcCongTy.Text = "Booking  Information"
        Me.tbcCongTy.ToolTipText = "Thông Tin Công Ty"
        Me.tbcCongTy.UseVisualStyleBackColor = True
        '
        'txtBKcarrier
        '
        Me.txtBKcarrier.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBKcarrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBKcarrier.ForeColor = System.Drawing.Color.Blue
        Me.txtBKcarrier.Location = New System.Drawing.Point(308, 13)
        Me.txtBKcarrier.Name = "txtBKcarrier"
        Me.txtBKcarrier.Size = New System.Drawing.Size(109, 24)
        Me.txtBKcarrier.TabIndex = 2412
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.Color.Maroon
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(247, 17)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(60, 13)
        Me.Label158.TabIndex = 2413
        Me.Label158.Text = "BK Carrier :"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label158, "Số Booking")
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtdelivery)
        Me.GroupBox3.Controls.Add(Me.txtplaceofreceipt)
        Me.GroupBox3.Controls.Add(Me.dtpETA)
        Me.GroupBox3.Controls.Add(Me.Label149)
        Me.GroupBox3.Controls.Add(Me.txtPreVoyNo)
        Me.GroupBox3.Controls.Add(Me.cboPortOfLoading)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.cboVessel)
        Me.GroupBox3.Controls.Add(Me.cbotranship)
        Me.GroupBox3.Controls.Add(Me.txtvia4)
        Me.GroupBox3.Controls.Add(Me.lblTranship)
        Me.GroupBox3.Controls.Add(Me.Label126)
        Me.GroupBox3.Controls.Add(Me.lblVessel)
        Me.GroupBox3.Controls.Add(Me.txtVia3)
        Me.GroupBox3.Controls.Add(Me.Label125)
        Me.GroupBox3.Controls.Add(Me.txtFeederSlot)
        Me.GroupBox3.Controls.Add(Me.Label112)
        Me.GroupBox3.Controls.Add(Me.txtFeederCapacity)
        Me.GroupBox3.Controls.Add(Me.txtVIA2)
        Me.GroupBox3.Controls.Add(Me.Label111)
        Me.GroupBox3.Controls.Add(Me.Label122)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.dtpLeavingDate)
        Me.GroupBox3.Controls.Add(Me.lblLeavingDate)
        Me.GroupBox3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox3.Location = New System.Drawing.Point(564, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(372, 247)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Feeder Vessel"
        '
        'dtpETA
        '
        Me.dtpETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpETA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETA.Location = New System.Drawing.Point(246, 75)
        Me.dtpETA.Name = "dtpETA"
        Me.dtpETA.Size = New System.Drawing.Size(110, 24)
        Me.dtpETA.TabIndex = 301
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.ForeColor = System.Drawing.Color.Maroon
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(209, 79)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(34, 13)
        Me.Label149.TabIndex = 302
        Me.Label149.Text = "ETA :"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label149, "Ngày Đi (ETD)")
        '
        'txtPreVoyNo
        '
        Me.txtPreVoyNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreVoyNo.FormattingEnabled = True
        Me.txtPreVoyNo.Location = New System.Drawing.Point(93, 47)
        Me.txtPreVoyNo.Name = "txtPreVoyNo"
        Me.txtPreVoyNo.Size = New System.Drawing.Size(113, 26)
        Me.txtPreVoyNo.TabIndex = 14
        '
        'cboPortOfLoading
        '
        Me.cboPortOfLoading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPortOfLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortOfLoading.FormattingEnabled = True
        Me.cboPortOfLoading.Location = New System.Drawing.Point(92, 212)
        Me.cboPortOfLoading.Name = "cboPortOfLoading"
        Me.cboPortOfLoading.Size = New System.Drawing.Size(264, 26)
        Me.cboPortOfLoading.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(4, 216)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 288
        Me.Label17.Text = "Port Of Loading :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label17, "Chuyển Tải")
        '
        'cboVessel
        '
        Me.cboVessel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboVessel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVessel.FormattingEnabled = True
        Me.cboVessel.Location = New System.Drawing.Point(93, 19)
        Me.cboVessel.Name = "cboVessel"
        Me.cboVessel.Size = New System.Drawing.Size(263, 26)
        Me.cboVessel.TabIndex = 13
        '
        'cbotranship
        '
        Me.cbotranship.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbotranship.ContextMenuStrip = Me.cxtTranship
        Me.cbotranship.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbotranship.FormattingEnabled = True
        Me.cbotranship.Location = New System.Drawing.Point(92, 102)
        Me.cbotranship.Name = "cbotranship"
        Me.cbotranship.Size = New System.Drawing.Size(264, 26)
        Me.cbotranship.TabIndex = 18
        '
        'txtvia4
        '
        Me.txtvia4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtvia4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtvia4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvia4.ForeColor = System.Drawing.Color.Blue
        Me.txtvia4.Location = New System.Drawing.Point(305, 185)
        Me.txtvia4.Name = "txtvia4"
        Me.txtvia4.Size = New System.Drawing.Size(51, 24)
        Me.txtvia4.TabIndex = 21
        Me.txtvia4.Visible = False
        Me.txtvia4.WordWrap = False
        '
        'lblTranship
        '
        Me.lblTranship.AutoSize = True
        Me.lblTranship.BackColor = System.Drawing.Color.Transparent
        Me.lblTranship.ForeColor = System.Drawing.Color.Maroon
        Me.lblTranship.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTranship.Location = New System.Drawing.Point(0, 108)
        Me.lblTranship.Name = "lblTranship"
        Me.lblTranship.Size = New System.Drawing.Size(89, 13)
        Me.lblTranship.TabIndex = 286
        Me.lblTranship.Text = "Tranship (VIA 1) :"
        Me.lblTranship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblTranship, "Chuyển Tải (VIA 1)")
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.Color.Blue
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(16, 189)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(71, 13)
        Me.Label126.TabIndex = 300
        Me.Label126.Text = "Ware house :"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVessel
        '
        Me.lblVessel.AutoSize = True
        Me.lblVessel.BackColor = System.Drawing.Color.Transparent
        Me.lblVessel.ForeColor = System.Drawing.Color.Maroon
        Me.lblVessel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVessel.Location = New System.Drawing.Point(40, 22)
        Me.lblVessel.Name = "lblVessel"
        Me.lblVessel.Size = New System.Drawing.Size(51, 13)
        Me.lblVessel.TabIndex = 273
        Me.lblVessel.Text = "Ves/Pla :"
        Me.lblVessel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblVessel, "Vessel/ Plane")
        '
        'txtVia3
        '
        Me.txtVia3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVia3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVia3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVia3.ForeColor = System.Drawing.Color.Blue
        Me.txtVia3.Location = New System.Drawing.Point(328, 159)
        Me.txtVia3.Name = "txtVia3"
        Me.txtVia3.Size = New System.Drawing.Size(28, 24)
        Me.txtVia3.TabIndex = 20
        Me.txtVia3.Visible = False
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.Color.Blue
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(35, 163)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(51, 13)
        Me.Label125.TabIndex = 298
        Me.Label125.Text = "Delivery :"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFeederSlot
        '
        Me.txtFeederSlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFeederSlot.ForeColor = System.Drawing.Color.Blue
        Me.txtFeederSlot.Location = New System.Drawing.Point(170, 75)
        Me.txtFeederSlot.Name = "txtFeederSlot"
        Me.txtFeederSlot.Size = New System.Drawing.Size(36, 24)
        Me.txtFeederSlot.TabIndex = 17
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.ForeColor = System.Drawing.Color.Maroon
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(136, 78)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(31, 13)
        Me.Label112.TabIndex = 276
        Me.Label112.Text = "Slot :"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFeederCapacity
        '
        Me.txtFeederCapacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFeederCapacity.ForeColor = System.Drawing.Color.Blue
        Me.txtFeederCapacity.Location = New System.Drawing.Point(93, 75)
        Me.txtFeederCapacity.Name = "txtFeederCapacity"
        Me.txtFeederCapacity.Size = New System.Drawing.Size(42, 24)
        Me.txtFeederCapacity.TabIndex = 16
        '
        'txtVIA2
        '
        Me.txtVIA2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVIA2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVIA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVIA2.ForeColor = System.Drawing.Color.Blue
        Me.txtVIA2.Location = New System.Drawing.Point(92, 131)
        Me.txtVIA2.Name = "txtVIA2"
        Me.txtVIA2.Size = New System.Drawing.Size(264, 24)
        Me.txtVIA2.TabIndex = 19
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.ForeColor = System.Drawing.Color.Maroon
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(36, 77)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(54, 13)
        Me.Label111.TabIndex = 276
        Me.Label111.Text = "Capacity :"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.Color.Blue
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(52, 135)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(36, 13)
        Me.Label122.TabIndex = 294
        Me.Label122.Text = "VIA2 :"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(46, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 276
        Me.Label8.Text = "VoyNo :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label8, "Prevessel No")
        '
        'dtpLeavingDate
        '
        Me.dtpLeavingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLeavingDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLeavingDate.Location = New System.Drawing.Point(246, 48)
        Me.dtpLeavingDate.Name = "dtpLeavingDate"
        Me.dtpLeavingDate.Size = New System.Drawing.Size(110, 24)
        Me.dtpLeavingDate.TabIndex = 15
        '
        'lblLeavingDate
        '
        Me.lblLeavingDate.AutoSize = True
        Me.lblLeavingDate.BackColor = System.Drawing.Color.Transparent
        Me.lblLeavingDate.ForeColor = System.Drawing.Color.Maroon
        Me.lblLeavingDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLeavingDate.Location = New System.Drawing.Point(209, 52)
        Me.lblLeavingDate.Name = "lblLeavingDate"
        Me.lblLeavingDate.Size = New System.Drawing.Size(35, 13)
        Me.lblLeavingDate.TabIndex = 274
        Me.lblLeavingDate.Text = "ETD :"
        Me.lblLeavingDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblLeavingDate, "Ngày Đi (ETD)")
        '
        'txtfileno
        '
        Me.txtfileno.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfileno.Location = New System.Drawing.Point(499, 13)
        Me.txtfileno.Name = "txtfileno"
        Me.txtfileno.Size = New System.Drawing.Size(42, 24)
        Me.txtfileno.TabIndex = 2
        '
        'cboshippingline
        '
        Me.cboshippingline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboshippingline.FormattingEnabled = True
        Me.cboshippingline.Location = New System.Drawing.Point(121, 253)
        Me.cboshippingline.Name = "cboshippingline"
        Me.cboshippingline.Size = New System.Drawing.Size(420, 26)
        Me.cboshippingline.TabIndex = 10
        '
        'cmdGetBookingNo
        '
        Me.cmdGetBookingNo.Location = New System.Drawing.Point(289, 254)
        Me.cmdGetBookingNo.Name = "cmdGetBookingNo"
        Me.cmdGetBookingNo.Size = New System.Drawing.Size(227, 22)
        Me.cmdGetBookingNo.TabIndex = 296
        Me.cmdGetBookingNo.Text = "Get BK No."
        Me.cmdGetBookingNo.UseVisualStyleBackColor = True
        Me.cmdGetBookingNo.Visible = False
        '
        'chkDalayLenh
        '
        Me.chkDalayLenh.AutoSize = True
        Me.chkDalayLenh.Location = New System.Drawing.Point(851, 17)
        Me.chkDalayLenh.Name = "chkDalayLenh"
        Me.chkDalayLenh.Size = New System.Drawing.Size(87, 17)
        Me.chkDalayLenh.TabIndex = 295
        Me.chkDalayLenh.Text = "Supply Order"
        Me.chkDalayLenh.UseVisualStyleBackColor = True
        '
        'chkBookingOnlineInfo
        '
        Me.chkBookingOnlineInfo.AutoSize = True
        Me.chkBookingOnlineInfo.Location = New System.Drawing.Point(901, 251)
        Me.chkBookingOnlineInfo.Name = "chkBookingOnlineInfo"
        Me.chkBookingOnlineInfo.Size = New System.Drawing.Size(92, 17)
        Me.chkBookingOnlineInfo.TabIndex = 292
        Me.chkBookingOnlineInfo.Text = "Booing Online"
        Me.chkBookingOnlineInfo.UseVisualStyleBackColor = True
        Me.chkBookingOnlineInfo.Visible = False
        '
        'grpBookingOnline
        '
        Me.grpBookingOnline.Controls.Add(Me.txtBookingOnlineEmail)
        Me.grpBookingOnline.Controls.Add(Me.Label119)
        Me.grpBookingOnline.Controls.Add(Me.txtBookingOnlineNo)
        Me.grpBookingOnline.Controls.Add(Me.Label118)
        Me.grpBookingOnline.Enabled = False
        Me.grpBookingOnline.Location = New System.Drawing.Point(14, 40)
        Me.grpBookingOnline.Name = "grpBookingOnline"
        Me.grpBookingOnline.Size = New System.Drawing.Size(527, 42)
        Me.grpBookingOnline.TabIndex = 291
        Me.grpBookingOnline.TabStop = False
        '
        'txtBookingOnlineEmail
        '
        Me.txtBookingOnlineEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBookingOnlineEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBookingOnlineEmail.ForeColor = System.Drawing.Color.Blue
        Me.txtBookingOnlineEmail.Location = New System.Drawing.Point(239, 10)
        Me.txtBookingOnlineEmail.Name = "txtBookingOnlineEmail"
        Me.txtBookingOnlineEmail.Size = New System.Drawing.Size(278, 24)
        Me.txtBookingOnlineEmail.TabIndex = 1
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ForeColor = System.Drawing.Color.Blue
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(199, 14)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(44, 13)
        Me.Label119.TabIndex = 7
        Me.Label119.Text = "E-mail : "
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBookingOnlineNo
        '
        Me.txtBookingOnlineNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBookingOnlineNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBookingOnlineNo.ForeColor = System.Drawing.Color.Blue
        Me.txtBookingOnlineNo.Location = New System.Drawing.Point(106, 10)
        Me.txtBookingOnlineNo.Name = "txtBookingOnlineNo"
        Me.txtBookingOnlineNo.Size = New System.Drawing.Size(92, 24)
        Me.txtBookingOnlineNo.TabIndex = 1
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.Color.Blue
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(3, 12)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(102, 13)
        Me.Label118.TabIndex = 7
        Me.Label118.Text = "Booking Online No :"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMarket
        '
        Me.cboMarket.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMarket.FormattingEnabled = True
        Me.cboMarket.Location = New System.Drawing.Point(297, 226)
        Me.cboMarket.Name = "cboMarket"
        Me.cboMarket.Size = New System.Drawing.Size(244, 26)
        Me.cboMarket.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(242, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 289
        Me.Label4.Text = "Market :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Thị trường")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cboservice)
        Me.GroupBox4.Controls.Add(Me.DTPOceanVessel)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.cboOceanVessel)
        Me.GroupBox4.Controls.Add(Me.Label120)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txtOceanVoyNo)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.txtMotherSlot)
        Me.GroupBox4.Controls.Add(Me.Label114)
        Me.GroupBox4.Controls.Add(Me.txtMotherCapacity)
        Me.GroupBox4.Controls.Add(Me.Label113)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.ForeColor = System.Drawing.Color.Brown
        Me.GroupBox4.Location = New System.Drawing.Point(564, 190)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(299, 116)
        Me.GroupBox4.TabIndex = 2411
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Connect Vessel"
        Me.GroupBox4.Visible = False
        '
        'cboservice
        '
        Me.cboservice.FormattingEnabled = True
        Me.cboservice.Location = New System.Drawing.Point(92, 15)
        Me.cboservice.Name = "cboservice"
        Me.cboservice.Size = New System.Drawing.Size(121, 21)
        Me.cboservice.TabIndex = 25
        '
        'DTPOceanVessel
        '
        Me.DTPOceanVessel.Enabled = False
        Me.DTPOceanVessel.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPOceanVessel.Location = New System.Drawing.Point(198, 64)
        Me.DTPOceanVessel.Name = "DTPOceanVessel"
        Me.DTPOceanVessel.Size = New System.Drawing.Size(92, 20)
        Me.DTPOceanVessel.TabIndex = 28
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(161, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 13)
        Me.Label34.TabIndex = 283
        Me.Label34.Text = "ETD :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label34, "Ngày Đi (ETD)")
        '
        'cboOceanVessel
        '
        Me.cboOceanVessel.FormattingEnabled = True
        Me.cboOceanVessel.Location = New System.Drawing.Point(92, 39)
        Me.cboOceanVessel.Name = "cboOceanVessel"
        Me.cboOceanVessel.Size = New System.Drawing.Size(197, 21)
        Me.cboOceanVessel.TabIndex = 26
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.ForeColor = System.Drawing.Color.Blue
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(3, 19)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(87, 13)
        Me.Label120.TabIndex = 279
        Me.Label120.Text = "Ocean Service  :"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 279
        Me.Label6.Text = "Ocean Vessel  :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOceanVoyNo
        '
        Me.txtOceanVoyNo.Enabled = False
        Me.txtOceanVoyNo.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtOceanVoyNo.ForeColor = System.Drawing.Color.Blue
        Me.txtOceanVoyNo.Location = New System.Drawing.Point(92, 64)
        Me.txtOceanVoyNo.Name = "txtOceanVoyNo"
        Me.txtOceanVoyNo.Size = New System.Drawing.Size(65, 20)
        Me.txtOceanVoyNo.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.AutoSize = True
    End Sub

End Class

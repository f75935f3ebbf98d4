Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContainerOutBoundNotify))
        '
        'Customer_ID
        '
        Customer_ID.HeaderText = "Customer ID"
        Customer_ID.Name = "Customer_ID"
        Customer_ID.Visible = False
        '
        'VesselID
        '
        Me.VesselID.DataPropertyName = "Vessel_ID"
        Me.VesselID.HeaderText = "Vessel Id"
        Me.VesselID.Name = "VesselID"
        Me.VesselID.Visible = False
        '
        'Market_ID
        '
        Me.Market_ID.DataPropertyName = "MarKet_ID"
        Me.Market_ID.HeaderText = "MaketID"
        Me.Market_ID.Name = "Market_ID"
        Me.Market_ID.Visible = False
        '
        'Sale_ID
        '
        Me.Sale_ID.DataPropertyName = "Sale_ID"
        Me.Sale_ID.HeaderText = "Sale_ID"
        Me.Sale_ID.Name = "Sale_ID"
        Me.Sale_ID.Visible = False
        '
        'order
        '
        Me.order.DataPropertyName = "order"
        Me.order.HeaderText = "Order"
        Me.order.Name = "order"
        Me.order.Visible = False
        '
        'BookingNo
        '
        Me.BookingNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BookingNo.DataPropertyName = "BookingNo"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BookingNo.DefaultCellStyle = DataGridViewCellStyle1
        Me.BookingNo.HeaderText = "BookingNo"
        Me.BookingNo.Name = "BookingNo"
        Me.BookingNo.ToolTipText = "Số Booking"
        Me.BookingNo.Width = 94
        '
        'fcllcl
        '
        Me.fcllcl.DataPropertyName = "fcllcl"
        Me.fcllcl.HeaderText = "FCL/LCL/Air"
        Me.fcllcl.Name = "fcllcl"
        '
        'bkcarrier
        '
        Me.bkcarrier.DataPropertyName = "bkcarrier"
        Me.bkcarrier.HeaderText = "Booking (Carrier)"
        Me.bkcarrier.Name = "bkcarrier"
        '
        'Type_
        '
        Me.Type_.DataPropertyName = "type_"
        Me.Type_.HeaderText = "Type"
        Me.Type_.Name = "Type_"
        '
        'FileNo
        '
        Me.FileNo.DataPropertyName = "FileNo"
        DataGridViewCellStyle17.Format = "N0"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.FileNo.DefaultCellStyle = DataGridViewCellStyle17
        Me.FileNo.HeaderText = "File/Ref No."
        Me.FileNo.Name = "FileNo"
        '
        'ServiceContract
        '
        Me.ServiceContract.DataPropertyName = "ServiceContract"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ServiceContract.DefaultCellStyle = DataGridViewCellStyle18
        Me.ServiceContract.HeaderText = "Code/SC No. :"
        Me.ServiceContract.Name = "ServiceContract"
        '
        'Company
        '
        Me.Company.DataPropertyName = "Company"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Company.DefaultCellStyle = DataGridViewCellStyle19
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ToolTipText = "Công ty"
        Me.Company.Width = 83
        '
        'Address
        '
        Me.Address.DataPropertyName = "Address"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Address.DefaultCellStyle = DataGridViewCellStyle20
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.ToolTipText = "Địa chỉ"
        Me.Address.Width = 77
        '
        'Telephone
        '
        Me.Telephone.DataPropertyName = "Telephone"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Telephone.DefaultCellStyle = DataGridViewCellStyle4
        Me.Telephone.HeaderText = "Tel"
        Me.Telephone.Name = "Telephone"
        Me.Telephone.ToolTipText = "Điện Thoại"
        Me.Telephone.Width = 50
        '
        'Fax
        '
        Me.Fax.DataPropertyName = "Fax"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Fax.DefaultCellStyle = DataGridViewCellStyle5
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ToolTipText = "Fax"
        Me.Fax.Width = 52
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        '
        'Shippingline
        '
        Me.Shippingline.DataPropertyName = "shippingline"
        Me.Shippingline.HeaderText = "Shipping Lines"
        Me.Shippingline.Name = "Shippingline"
        '
        'Carrier
        '
        Me.Carrier.DataPropertyName = "carrier"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Carrier.DefaultCellStyle = DataGridViewCellStyle8
        Me.Carrier.HeaderText = "Ves/Plane"
        Me.Carrier.Name = "Carrier"
        Me.Carrier.ToolTipText = "Vessel / Plane"
        Me.Carrier.Width = 92
        '
        'voyno
        '
        Me.voyno.DataPropertyName = "voyno"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.voyno.DefaultCellStyle = DataGridViewCellStyle10
        Me.voyno.HeaderText = "VoyNo"
        Me.voyno.Name = "voyno"
        '
        'ETD
        '
        Me.ETD.DataPropertyName = "ETD"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ETD.DefaultCellStyle = DataGridViewCellStyle7
        Me.ETD.HeaderText = "ETD"
        Me.ETD.Name = "ETD"
        '
        'ETA
        '
        Me.ETA.DataPropertyName = "ETA"
        Me.ETA.HeaderText = "ETA"
        Me.ETA.Name = "ETA"
        '
        'PortOfLoading
        '
        Me.PortOfLoading.DataPropertyName = "PortOfLoading"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PortOfLoading.DefaultCellStyle = DataGridViewCellStyle11
        Me.PortOfLoading.HeaderText = "PortOfLoading"
        Me.PortOfLoading.Name = "PortOfLoading"
        '
        'PortOfUnLoading
        '
        Me.PortOfUnLoading.DataPropertyName = "PortOfUnLoading"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PortOfUnLoading.DefaultCellStyle = DataGridViewCellStyle12
        Me.PortOfUnLoading.HeaderText = "Port Of Discharge"
        Me.PortOfUnLoading.Name = "PortOfUnLoading"
        Me.PortOfUnLoading.ToolTipText = "Cảng dỡ hàng"
        Me.PortOfUnLoading.Width = 122
        '
        'Destination
        '
        Me.Destination.DataPropertyName = "Destination"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Destination.DefaultCellStyle = DataGridViewCellStyle13
        Me.Destination.HeaderText = "Destination"
        Me.Destination.Name = "Destination"
        Me.Destination.ToolTipText = "Đích Cuối Cùng"
        Me.Destination.Width = 96
        '
        'quantity
        '
        Me.quantity.DataPropertyName = "quantity"
        Me.quantity.HeaderText = "Quantity"
        Me.quantity.Name = "quantity"
        '
        'type
        '
        Me.type.DataPropertyName = "type"
        Me.type.HeaderText = "Type"
        Me.type.Name = "type"
        '
        'Quantity1
        '
        Me.Quantity1.DataPropertyName = "Quantity1"
        Me.Quantity1.HeaderText = "Quantity 1"
        Me.Quantity1.Name = "Quantity1"
        '
        'Type1
        '
        Me.Type1.DataPropertyName = "Type1"
        Me.Type1.HeaderText = "Type 1"
        Me.Type1.Name = "Type1"
        '
        'Quantity2
        '
        Me.Quantity2.DataPropertyName = "Quantity2"
        Me.Quantity2.HeaderText = "Quantity 2"
        Me.Quantity2.Name = "Quantity2"
        '
        'Type2
        '
        Me.Type2.DataPropertyName = "type2"
        Me.Type2.HeaderText = "Type 2"
        Me.Type2.Name = "Type2"
        '
        'GW
        '
        Me.GW.DataPropertyName = "gw"
        Me.GW.HeaderText = "GW"
        Me.GW.Name = "GW"
        '
        'Volumn
        '
        Me.Volumn.DataPropertyName = "volumn"
        Me.Volumn.HeaderText = "Volumn"
        Me.Volumn.Name = "Volumn"
        '
        'Cold
        '
        Me.Cold.DataPropertyName = "Cold"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        Me.Cold.DefaultCellStyle = DataGridViewCellStyle21
        Me.Cold.HeaderText = "Temp"
        Me.Cold.Name = "Cold"
        Me.Cold.ToolTipText = "Nhiệt độ Lạnh"
        '
        'shipper
        '
        Me.shipper.DataPropertyName = "shipper"
        Me.shipper.HeaderText = "Shipper"
        Me.shipper.Name = "shipper"
        '
        'Consignee
        '
        Me.Consignee.DataPropertyName = "Consignee"
        Me.Consignee.HeaderText = "Consignee"
        Me.Consignee.Name = "Consignee"
        '
        'notify
        '
        Me.notify.DataPropertyName = "notify"
        Me.notify.HeaderText = "Notify"
        Me.notify.Name = "notify"
        '
        'sr
        '
        Me.sr.DataPropertyName = "sr"
        Me.sr.HeaderText = "SR"
        Me.sr.Name = "sr"
        '
        'BR
        '
        Me.BR.DataPropertyName = "br"
        Me.BR.HeaderText = "BR"
        Me.BR.Name = "BR"
        '
        'MBL
        '
        Me.MBL.DataPropertyName = "MBL"
        Me.MBL.HeaderText = "MBL"
        Me.MBL.Name = "MBL"
        '
        'HBL
        '
        Me.HBL.DataPropertyName = "HBL"
        Me.HBL.HeaderText = "HBL"
        Me.HBL.Name = "HBL"
        '
        'Connvsl
        '
        Me.Connvsl.DataPropertyName = "Connvsl"
        Me.Connvsl.HeaderText = "Conn VSL"
        Me.Connvsl.Name = "Connvsl"
        '
        'Voy
        '
        Me.Voy.DataPropertyName = "Voy"
        Me.Voy.HeaderText = "Voy"
        Me.Voy.Name = "Voy"
        '
        'ETDTS
        '
        Me.ETDTS.DataPropertyName = "ETDTS"
        Me.ETDTS.HeaderText = "ETD TS"
        Me.ETDTS.Name = "ETDTS"
        '
        'Ventilation
        '
        Me.Ventilation.DataPropertyName = "Ventilation"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        Me.Ventilation.DefaultCellStyle = DataGridViewCellStyle25
        Me.Ventilation.HeaderText = "Ventilation"
        Me.Ventilation.Name = "Ventilation"
        Me.Ventilation.ToolTipText = "Thông Gió"
        '
        'Representative
        '
        Me.Representative.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Representative.DataPropertyName = "Representative"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Representative.DefaultCellStyle = DataGridViewCellStyle26
        Me.Representative.HeaderText = "Representative"
        Me.Representative.Name = "Representative"
        Me.Representative.ToolTipText = "Người đại diện"
        Me.Representative.Width = 118
        '
        'Commondity
        '
        Me.Commondity.DataPropertyName = "Commondity"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Commondity.DefaultCellStyle = DataGridViewCellStyle27
        Me.Commondity.HeaderText = "Commodity"
        Me.Commondity.Name = "Commondity"
        '
        'WeekOfYear1
        '
        Me.WeekOfYear1.DataPropertyName = "Weekofyear"
        Me.WeekOfYear1.HeaderText = "Week Of Year"
        Me.WeekOfYear1.Name = "WeekOfYear1"
        '
        'ServiceFeeder
        '
        Me.ServiceFeeder.DataPropertyName = "ServiceFeeder"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ServiceFeeder.DefaultCellStyle = DataGridViewCellStyle28
        Me.ServiceFeeder.HeaderText = "Service Feeder"
        Me.ServiceFeeder.Name = "ServiceFeeder"
        '
        'Market
        '
        Me.Market.DataPropertyName = "MarketCode"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Market.DefaultCellStyle = DataGridViewCellStyle29
        Me.Market.HeaderText = "Market"
        Me.Market.Name = "Market"
        '
        'TruckCompany
        '
        Me.TruckCompany.DataPropertyName = "TruckCompany"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TruckCompany.DefaultCellStyle = DataGridViewCellStyle30
        Me.TruckCompany.HeaderText = "Truck Company"
        Me.TruckCompany.Name = "TruckCompany"
        '
        'ReceiptContainer
        '
        Me.ReceiptContainer.DataPropertyName = "ReceiptContainer"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReceiptContainer.DefaultCellStyle = DataGridViewCellStyle31
        Me.ReceiptContainer.HeaderText = "Receipt Container  Person"
        Me.ReceiptContainer.Name = "ReceiptContainer"
        '
        'Capacity
        '
        Me.Capacity.DataPropertyName = "Capacity"
        Me.Capacity.HeaderText = "Capacity"
        Me.Capacity.Name = "Capacity"
        '
        'Slot
        '
        Me.Slot.DataPropertyName = "slot"
        Me.Slot.HeaderText = "Slot"
        Me.Slot.Name = "Slot"
        '
        'Tranship
        '
        Me.Tranship.DataPropertyName = "Tranship"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tranship.DefaultCellStyle = DataGridViewCellStyle32
        Me.Tranship.HeaderText = "Tranship"
        Me.Tranship.Name = "Tranship"
        Me.Tranship.ToolTipText = "Chuyển tải"
        Me.Tranship.Width = 81
        '
        'VIA2
        '
        Me.VIA2.DataPropertyName = "VIA2"
        Me.VIA2.HeaderText = "VIA2"
        Me.VIA2.Name = "VIA2"
        '
        'VIA3
        '
        Me.VIA3.DataPropertyName = "VIA3"
        Me.VIA3.HeaderText = "VIA3"
        Me.VIA3.Name = "VIA3"
        '
        'VIA4
        '
        Me.VIA4.DataPropertyName = "VIA4"
        Me.VIA4.HeaderText = "VIA4"
        Me.VIA4.Name = "VIA4"
        '
        'GP20
        '
        Me.GP20.DataPropertyName = "SoLuong20GP"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        Me.GP20.DefaultCellStyle = DataGridViewCellStyle33
        Me.GP20.HeaderText = "20GP"
        Me.GP20.Name = "GP20"
        Me.GP20.ToolTipText = "20GP"
        Me.GP20.Visible = False
        Me.GP20.Width = 63
        '
        'W20GP
        '
        Me.W20GP.DataPropertyName = "W20GP"
        Me.W20GP.HeaderText = "W20GP"
        Me.W20GP.Name = "W20GP"
        Me.W20GP.Visible = False
        '
        'GP40
        '
        Me.GP40.DataPropertyName = "SoLuong40GP"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.White
        Me.GP40.DefaultCellStyle = DataGridViewCellStyle34
        Me.GP40.HeaderText = "40GP"
        Me.GP40.Name = "GP40"
        Me.GP40.ToolTipText = "40GP"
        Me.GP40.Visible = False
        Me.GP40.Width = 63
        '
        'W40GP
        '
        Me.W40GP.DataPropertyName = "W40GP"
        Me.W40GP.HeaderText = "W40GP"
        Me.W40GP.Name = "W40GP"
        Me.W40GP.Visible = False
        '
        'HC40
        '
        Me.HC40.DataPropertyName = "SoLuong40HC"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.White
        Me.HC40.DefaultCellStyle = DataGridViewCellStyle35
        Me.HC40.HeaderText = "40HC"
        Me.HC40.Name = "HC40"
        Me.HC40.ToolTipText = "40HC"
        Me.HC40.Visible = False
        Me.HC40.Width = 63
        '
        'W40HC
        '
        Me.W40HC.DataPropertyName = "W40HC"
        Me.W40HC.HeaderText = "W40HC"
        Me.W40HC.Name = "W40HC"
        Me.W40HC.Visible = False
        '
        'HC45
        '
        Me.HC45.DataPropertyName = "SoLuong45HC"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.White
        Me.HC45.DefaultCellStyle = DataGridViewCellStyle36
        Me.HC45.HeaderText = "45HC"
        Me.HC45.Name = "HC45"
        Me.HC45.ToolTipText = "45HC"
        Me.HC45.Visible = False
        '
        'W45HC
        '
        Me.W45HC.DataPropertyName = "W45HC"
        Me.W45HC.HeaderText = "W45HC"
        Me.W45HC.Name = "W45HC"
        Me.W45HC.Visible = False
        '
        'RF20
        '
        Me.RF20.DataPropertyName = "SoLuong20RF"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.White
        Me.RF20.DefaultCellStyle = DataGridViewCellStyle37
        Me.RF20.HeaderText = "20RF"
        Me.RF20.Name = "RF20"
        Me.RF20.ToolTipText = "20RF"
        Me.RF20.Visible = False
        Me.RF20.Width = 62
        '
        'W20RF
        '
        Me.W20RF.DataPropertyName = "W20RF"
        Me.W20RF.HeaderText = "W20RF"
        Me.W20RF.Name = "W20RF"
        Me.W20RF.Visible = False
        '
        'RF40
        '
        Me.RF40.DataPropertyName = "SoLuong40RF"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.White
        Me.RF40.DefaultCellStyle = DataGridViewCellStyle38
        Me.RF40.HeaderText = "40RF"
        Me.RF40.Name = "RF40"
        Me.RF40.ToolTipText = "40RF"
        Me.RF40.Visible = False
        Me.RF40.Width = 62
        '
        'W40RF
        '
        Me.W40RF.DataPropertyName = "W40RF"
        Me.W40RF.HeaderText = "W40RF"
        Me.W40RF.Name = "W40RF"
        Me.W40RF.Visible = False
        '
        'RH40
        '
        Me.RH40.DataPropertyName = "SoLuong40RH"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.White
        Me.RH40.DefaultCellStyle = DataGridViewCellStyle39
        Me.RH40.HeaderText = "40RH"
        Me.RH40.Name = "RH40"
        Me.RH40.ToolTipText = "40RH"
        Me.RH40.Visible = False
        Me.RH40.Width = 64
        '
        'W40RH
        '
        Me.W40RH.DataPropertyName = "W40RH"
        Me.W40RH.HeaderText = "W40RH"
        Me.W40RH.Name = "W40RH"
        Me.W40RH.Visible = False
        '
        'OT20
        '
        Me.OT20.DataPropertyName = "SoLuong20OT"
        Me.OT20.HeaderText = "20OT"
        Me.OT20.Name = "OT20"
        Me.OT20.Visible = False
        '
        'W20OT
        '
        Me.W20OT.DataPropertyName = "W20OT"
        Me.W20OT.HeaderText = "W20OT"
        Me.W20OT.Name = "W20OT"
        Me.W20OT.Visible = False
        '
        'OT40
        '
        Me.OT40.DataPropertyName = "SoLuong40OT"
        Me.OT40.HeaderText = "40OT"
        Me.OT40.Name = "OT40"
        Me.OT40.Visible = False
        '
        'W40OT
        '
        Me.W40OT.DataPropertyName = "W40OT"
        Me.W40OT.HeaderText = "W40OT"
        Me.W40OT.Name = "W40OT"
        Me.W40OT.Visible = False
        '
        'FR20
        '
        Me.FR20.DataPropertyName = "SoLuong20FR"
        Me.FR20.HeaderText = "20FR"
        Me.FR20.Name = "FR20"
        Me.FR20.Visible = False
        '
        'W20FR
        '
        Me.W20FR.DataPropertyName = "W20FR"
        Me.W20FR.HeaderText = "W20FR"
        Me.W20FR.Name = "W20FR"
        Me.W20FR.Visible = False
        '
        'FR40
        '
        Me.FR40.DataPropertyName = "SoLuong40FR"
        Me.FR40.HeaderText = "40FR"
        Me.FR40.Name = "FR40"
        Me.FR40.Visible = False
        '
        'W40FR
        '
        Me.W40FR.DataPropertyName = "W40FR"
        Me.W40FR.HeaderText = "W40FR"
        Me.W40FR.Name = "W40FR"
        Me.W40FR.Visible = False
        '
        'CBM
        '
        Me.CBM.DataPropertyName = "SoLuongCBM"
        Me.CBM.HeaderText = "CBM"
        Me.CBM.Name = "CBM"
        Me.CBM.Visible = False
        '
        'WCBM
        '
        Me.WCBM.DataPropertyName = "WCBM"
        Me.WCBM.HeaderText = "WCBM"
        Me.WCBM.Name = "WCBM"
        Me.WCBM.Visible = False
        '
        'SpecialEquipment
        '
        Me.SpecialEquipment.DataPropertyName = "SpencialEquipment"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.White
        Me.SpecialEquipment.DefaultCellStyle = DataGridViewCellStyle40
        Me.SpecialEquipment.HeaderText = "Type Of Moving"
        Me.SpecialEquipment.Name = "SpecialEquipment"
        Me.SpecialEquipment.ToolTipText = "Yêu Cầu Đặc Biệt"
        Me.SpecialEquipment.Width = 132
        '
        'LocalCargo
        '
        Me.LocalCargo.DataPropertyName = "LocalCargo"
        Me.LocalCargo.HeaderText = "Local Cargo"
        Me.LocalCargo.Name = "LocalCargo"
        Me.LocalCargo.ReadOnly = True
        Me.LocalCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocalCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'EmptyMoving
        '
        Me.EmptyMoving.DataPropertyName = "EmptyMoving"
        Me.EmptyMoving.HeaderText = "Empty Moving"
        Me.EmptyMoving.Name = "EmptyMoving"
        Me.EmptyMoving.ReadOnly = True
        Me.EmptyMoving.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmptyMoving.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SOC
        '
        Me.SOC.DataPropertyName = "SOC"
        Me.SOC.HeaderText = "SOC"
        Me.SOC.Name = "SOC"
        Me.SOC.ReadOnly = True
        Me.SOC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SOC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TransiteCargo
        '
        Me.TransiteCargo.DataPropertyName = "TransiteCargo"
        Me.TransiteCargo.HeaderText = "Transite Cargo"
        Me.TransiteCargo.Name = "TransiteCargo"
        Me.TransiteCargo.ReadOnly = True
        Me.TransiteCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransiteCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'FOBCargo
        '
        Me.FOBCargo.DataPropertyName = "FOBCargo"
        Me.FOBCargo.HeaderText = "FOB Cargo"
        Me.FOBCargo.Name = "FOBCargo"
        Me.FOBCargo.ReadOnly = True
        Me.FOBCargo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FOBCargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SlotExchange
        '
        Me.SlotExchange.DataPropertyName = "SlotExchange"
        Me.SlotExchange.HeaderText = "Slot Exchange"
        Me.SlotExchange.Name = "SlotExchange"
        Me.SlotExchange.ReadOnly = True
        Me.SlotExchange.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SlotExchange.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ShippingMarks
        '
        Me.ShippingMarks.DataPropertyName = "ShippingMarks"
        Me.ShippingMarks.HeaderText = "Shipping Marks"
        Me.ShippingMarks.Name = "ShippingMarks"
        '
        'descriptionOfGood
        '
        Me.descriptionOfGood.DataPropertyName = "descriptionOfGood"
        Me.descriptionOfGood.HeaderText = "Description of Good"
        Me.descriptionOfGood.Name = "descriptionOfGood"
        '
        'MaxWMainPort
        '
        Me.MaxWMainPort.DataPropertyName = "MaxWMainPort"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.White
        Me.MaxWMainPort.DefaultCellStyle = DataGridViewCellStyle41
        Me.MaxWMainPort.HeaderText = "Max W Main Port"
        Me.MaxWMainPort.Name = "MaxWMainPort"
        '
        'MaxWLocal
        '
        Me.MaxWLocal.DataPropertyName = "MaxWLocal"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.White
        Me.MaxWLocal.DefaultCellStyle = DataGridViewCellStyle42
        Me.MaxWLocal.HeaderText = "Max W. Local"
        Me.MaxWLocal.Name = "MaxWLocal"
        '
        'EmptyContainerPlace
        '
        Me.EmptyContainerPlace.DataPropertyName = "EmptyContainerPlace"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.White
        Me.EmptyContainerPlace.DefaultCellStyle = DataGridViewCellStyle43
        Me.EmptyContainerPlace.HeaderText = "Supply depot"
        Me.EmptyContainerPlace.Name = "EmptyContainerPlace"
        Me.EmptyContainerPlace.ToolTipText = "Đề Nghị Lấy Công Rỗng Tại"
        Me.EmptyContainerPlace.Width = 97
        '
        'NgayCapCont
        '
        Me.NgayCapCont.DataPropertyName = "Ngaycapcont"
        Me.NgayCapCont.HeaderText = "Suplly Depot (Date)"
        Me.NgayCapCont.Name = "NgayCapCont"
        '
        'PackingWay
        '
        Me.PackingWay.DataPropertyName = "PackingWay"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.White
        Me.PackingWay.DefaultCellStyle = DataGridViewCellStyle44
        Me.PackingWay.HeaderText = "Method of cargo operation"
        Me.PackingWay.Name = "PackingWay"
        Me.PackingWay.ToolTipText = "Phương Á Làm Hàng"
        Me.PackingWay.Width = 86
        '
        'CustomsLiquiDate
        '
        Me.CustomsLiquiDate.DataPropertyName = "CustomsLiquiDate"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.White
        Me.CustomsLiquiDate.DefaultCellStyle = DataGridViewCellStyle45
        Me.CustomsLiquiDate.HeaderText = "Customs Liquidate"
        Me.CustomsLiquiDate.Name = "CustomsLiquiDate"
        Me.CustomsLiquiDate.ToolTipText = "Thanh Lý Hải Quan/Hạ Cảng"
        Me.CustomsLiquiDate.Width = 124
        '
        'FullReturnContainerPlace
        '
        Me.FullReturnContainerPlace.DataPropertyName = "FullReturnContainerPlace"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.White
        Me.FullReturnContainerPlace.DefaultCellStyle = DataGridViewCellStyle46
        Me.FullReturnContainerPlace.HeaderText = "Full Return Container Place"
        Me.FullReturnContainerPlace.Name = "FullReturnContainerPlace"
        Me.FullReturnContainerPlace.Visible = False
        '
        'Gio1
        '
        Me.Gio1.DataPropertyName = "Gio1"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.White
        Me.Gio1.DefaultCellStyle = DataGridViewCellStyle47
        Me.Gio1.HeaderText = "Time For 20Ft"
        Me.Gio1.Name = "Gio1"
        '
        'AMPM1
        '
        Me.AMPM1.DataPropertyName = "AMPM1"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.White
        Me.AMPM1.DefaultCellStyle = DataGridViewCellStyle48
        Me.AMPM1.HeaderText = "Am Or Pm (20FT)"
        Me.AMPM1.Name = "AMPM1"
        '
        'DateClosing1
        '
        Me.DateClosing1.DataPropertyName = "DateClosing1"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.White
        Me.DateClosing1.DefaultCellStyle = DataGridViewCellStyle49
        Me.DateClosing1.HeaderText = "DateClosing (20FT)"
        Me.DateClosing1.Name = "DateClosing1"
        '
        'Gio2
        '
        Me.Gio2.DataPropertyName = "Gio2"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.White
        Me.Gio2.DefaultCellStyle = DataGridViewCellStyle50
        Me.Gio2.HeaderText = "Time For 40FT"
        Me.Gio2.Name = "Gio2"
        '
        'AMPM2
        '
        Me.AMPM2.DataPropertyName = "AMPM2"
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.White
        Me.AMPM2.DefaultCellStyle = DataGridViewCellStyle51
        Me.AMPM2.HeaderText = "AM Or Pm (40FT)"
        Me.AMPM2.Name = "AMPM2"
        '
        'DateClosing2
        '
        Me.DateClosing2.DataPropertyName = "DateClosing2"
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.White
        Me.DateClosing2.DefaultCellStyle = DataGridViewCellStyle52
        Me.DateClosing2.HeaderText = "DateClosing (40FT)"
        Me.DateClosing2.Name = "DateClosing2"
        '
        'GioBD
        '
        Me.GioBD.DataPropertyName = "GioBD"
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.White
        Me.GioBD.DefaultCellStyle = DataGridViewCellStyle53
        Me.GioBD.HeaderText = "Submit SI"
        Me.GioBD.Name = "GioBD"
        '
        'AMPMBD
        '
        Me.AMPMBD.DataPropertyName = "AMPMBD"
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle54.ForeColor = System.Drawing.Color.White
        Me.AMPMBD.DefaultCellStyle = DataGridViewCellStyle54
        Me.AMPMBD.HeaderText = "AM Or PM"
        Me.AMPMBD.Name = "AMPMBD"
        '
        'BD
        '
        Me.BD.DataPropertyName = "BD"
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.White
        Me.BD.DefaultCellStyle = DataGridViewCellStyle55
        Me.BD.HeaderText = "Date Of Bill Detail"
        Me.BD.Name = "BD"
        '
        'FirstSendDate
        '
        Me.FirstSendDate.DataPropertyName = "FirstSendDate"
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.White
        Me.FirstSendDate.DefaultCellStyle = DataGridViewCellStyle56
        Me.FirstSendDate.HeaderText = "First Send"
        Me.FirstSendDate.Name = "FirstSendDate"
        '
        'SecondSendDate
        '
        Me.SecondSendDate.DataPropertyName = "SecondSendDate"
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.White
        Me.SecondSendDate.DefaultCellStyle = DataGridViewCellStyle57
        Me.SecondSendDate.HeaderText = "Second Send "
        Me.SecondSendDate.Name = "SecondSendDate"
        '
        'ThirdSendDate
        '
        Me.ThirdSendDate.DataPropertyName = "ThirdSendDate"
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.White
        Me.ThirdSendDate.DefaultCellStyle = DataGridViewCellStyle58
        Me.ThirdSendDate.HeaderText = "Third Send"
        Me.ThirdSendDate.Name = "ThirdSendDate"
        '
        'limitedBooking
        '
        Me.limitedBooking.DataPropertyName = "limitedBooking"
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.White
        Me.limitedBooking.DefaultCellStyle = DataGridViewCellStyle59
        Me.limitedBooking.HeaderText = "Limited Of Booking"
        Me.limitedBooking.Name = "limitedBooking"
        '
        'ContactUs
        '
        Me.ContactUs.DataPropertyName = "ContactUs"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.White
        Me.ContactUs.DefaultCellStyle = DataGridViewCellStyle60
        Me.ContactUs.HeaderText = "Contact Us"
        Me.ContactUs.Name = "ContactUs"
        '
        'ReMarks
        '
        Me.ReMarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.White
        Me.ReMarks.DefaultCellStyle = DataGridViewCellStyle61
        Me.ReMarks.HeaderText = "ReMarks"
        Me.ReMarks.Name = "ReMarks"
        Me.ReMarks.ToolTipText = "Diễn Giải"
        Me.ReMarks.Width = 82
        '
        'SpecialRemarks
        '
        Me.SpecialRemarks.DataPropertyName = "SpecialRemarks"
        Me.SpecialRemarks.HeaderText = "Special Remarks"
        Me.SpecialRemarks.Name = "SpecialRemarks"
        '
        'SupplyOrderPlace
        '
        Me.SupplyOrderPlace.DataPropertyName = "SupplyOrderPlace"
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.Color.Blue
        Me.SupplyOrderPlace.DefaultCellStyle = DataGridViewCellStyle62
        Me.SupplyOrderPlace.HeaderText = "Order change place"
        Me.SupplyOrderPlace.Name = "SupplyOrderPlace"
        '
        'PaymentTerm
        '
        Me.PaymentTerm.DataPropertyName = "PaymentTerm"
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle63.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.Color.Blue
        Me.PaymentTerm.DefaultCellStyle = DataGridViewCellStyle63
        Me.PaymentTerm.HeaderText = "Payment Term"
        Me.PaymentTerm.Name = "PaymentTerm"
        '
        'SaleCode
        '
        Me.SaleCode.DataPropertyName = "SaleCode"
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle64.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.Color.Blue
        Me.SaleCode.DefaultCellStyle = DataGridViewCellStyle64
        Me.SaleCode.HeaderText = "Sale Code"
        Me.SaleCode.Name = "SaleCode"
        '
        'SaleName
        '
        Me.SaleName.DataPropertyName = "SaleName"
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle65.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.Color.Blue
        Me.SaleName.DefaultCellStyle = DataGridViewCellStyle65
        Me.SaleName.HeaderText = "Sale Name"
        Me.SaleName.Name = "SaleName"
        '
        'BookingDate
        '
        Me.BookingDate.DataPropertyName = "BookingDate"
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle66.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.Color.Blue
        Me.BookingDate.DefaultCellStyle = DataGridViewCellStyle66
        Me.BookingDate.HeaderText = "Booking Date"
        Me.BookingDate.Name = "BookingDate"
        Me.BookingDate.ToolTipText = "Ngày Booking"
        '
        'BookingPerson
        '
        Me.BookingPerson.DataPropertyName = "BookingPerson"
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle67.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.Color.Blue
        Me.BookingPerson.DefaultCellStyle = DataGridViewCellStyle67
        Me.BookingPerson.HeaderText = "Booking Person"
        Me.BookingPerson.Name = "BookingPerson"
        Me.BookingPerson.ToolTipText = "Ngừơi Booking"
        Me.BookingPerson.Width = 111
        '
        'BC
        '
        Me.BC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.BC.DataPropertyName = "BC"
        DataGridViewCellStyle68.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.Color.Blue
        Me.BC.DefaultCellStyle = DataGridViewCellStyle68
        Me.BC.HeaderText = "BC"
        Me.BC.Name = "BC"
        Me.BC.Width = 48
        '
        'Delay
        '
        Me.Delay.DataPropertyName = "Delay"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle69.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle69.NullValue = False
        DataGridViewCellStyle69.SelectionBackColor = System.Drawing.Color.Blue
        Me.Delay.DefaultCellStyle = DataGridViewCellStyle69
        Me.Delay.HeaderText = "Delay"
        Me.Delay.Name = "Delay"
        '
        'lockOrder
        '
        Me.lockOrder.DataPropertyName = "lockorder"
        Me.lockOrder.HeaderText = "Lock Order"
        Me.lockOrder.Name = "lockOrder"
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle70.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle70.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle70.NullValue = False
        DataGridViewCellStyle70.SelectionBackColor = System.Drawing.Color.Blue
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle70
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.ToolTipText = "Duyệt"
        Me.Approve.Width = 79
        '
        'cont1
        '
        Me.cont1.DataPropertyName = "cont1"
        Me.cont1.HeaderText = "Cont1"
        Me.cont1.Name = "cont1"
        '
        'Seal1
        '
        Me.Seal1.DataPropertyName = "seal1"
        Me.Seal1.HeaderText = "Seal1"
        Me.Seal1.Name = "Seal1"
        '
        'Cont2
        '
        Me.Cont2.DataPropertyName = "cont2"
        Me.Cont2.HeaderText = "Cont2"
        Me.Cont2.Name = "Cont2"
        '
        'seal2
        '
        Me.seal2.DataPropertyName = "seal2"
        Me.seal2.HeaderText = "Seal2"
        Me.seal2.Name = "seal2"
        '
        'Cont3
        '
        Me.Cont3.DataPropertyName = "cont3"
        Me.Cont3.HeaderText = "Cont3"
        Me.Cont3.Name = "Cont3"
        '
        'Seal3
        '
        Me.Seal3.DataPropertyName = "seal3"
        Me.Seal3.HeaderText = "Seal3"
        Me.Seal3.Name = "Seal3"
        '
        'Cont4
        '
        Me.Cont4.DataPropertyName = "cont4"
        Me.Cont4.HeaderText = "Cont4"
        Me.Cont4.Name = "Cont4"
        '
        'Seal4
        '
        Me.Seal4.DataPropertyName = "seal4"
        Me.Seal4.HeaderText = "Seal4"
        Me.Seal4.Name = "Seal4"
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Editable.Width = 59
        '
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle71.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle71
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Người Cập Nhật"
        Me.UserId.Width = 95
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle72.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle72
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.ToolTipText = "Ngày Cập Nhật"
        Me.UpdateTime.Width = 5
        '
        'sentEmail
        '
        Me.sentEmail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SentEmailToolStripMenuItem})
        Me.sentEmail.Name = "sentEmail"
        Me.sentEmail.Size = New System.Drawing.Size(130, 26)
        '
        'SentEmailToolStripMenuItem
        '
        Me.SentEmailToolStripMenuItem.Name = "SentEmailToolStripMenuItem"
        Me.SentEmailToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.SentEmailToolStripMenuItem.Text = "Sent Email"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'BookingALVARAToolStripMenuItem
        '
        Me.BookingALVARAToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.BookingALVARAToolStripMenuItem.Name = "BookingALVARAToolStripMenuItem"
        Me.BookingALVARAToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.BookingALVARAToolStripMenuItem.Text = "Booking ALVARA"
        '
        'txtplaceofreceipt
        '
        Me.txtplaceofreceipt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtplaceofreceipt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtplaceofreceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtplaceofreceipt.ForeColor = System.Drawing.Color.Blue
        Me.txtplaceofreceipt.Location = New System.Drawing.Point(92, 185)
        Me.txtplaceofreceipt.Name = "txtplaceofreceipt"
        Me.txtplaceofreceipt.Size = New System.Drawing.Size(264, 24)
        Me.txtplaceofreceipt.TabIndex = 303
        '
        'txtdelivery
        '
        Me.txtdelivery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdelivery.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdelivery.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdelivery.ForeColor = System.Drawing.Color.Blue
        Me.txtdelivery.Location = New System.Drawing.Point(92, 159)
        Me.txtdelivery.Name = "txtdelivery"
        Me.txtdelivery.Size = New System.Drawing.Size(264, 24)
        Me.txtdelivery.TabIndex = 304
        '
        'txtOTC
        '
        Me.txtOTC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOTC.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTC.Location = New System.Drawing.Point(202, 256)
        Me.txtOTC.Name = "txtOTC"
        Me.txtOTC.Size = New System.Drawing.Size(422, 25)
        Me.txtOTC.TabIndex = 311
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.Color.Blue
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(75, 263)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(121, 13)
        Me.Label130.TabIndex = 312
        Me.Label130.Text = "Other terms & conditions :"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDFC
        '
        Me.txtDFC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDFC.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDFC.Location = New System.Drawing.Point(202, 226)
        Me.txtDFC.Name = "txtDFC"
        Me.txtDFC.Size = New System.Drawing.Size(422, 25)
        Me.txtDFC.TabIndex = 308
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.Color.Blue
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(52, 233)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(117, 13)
        Me.Label131.TabIndex = 310
        Me.Label131.Text = "Dead freight condition :"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDFP
        '
        Me.txtDFP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDFP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDFP.Location = New System.Drawing.Point(201, 197)
        Me.txtDFP.Name = "txtDFP"
        Me.txtDFP.Size = New System.Drawing.Size(422, 25)
        Me.txtDFP.TabIndex = 307
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.Color.Blue
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(66, 204)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(113, 13)
        Me.Label132.TabIndex = 309
        Me.Label132.Text = "Deadline for payment :"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmContainerOutBoundNotify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(1028, 585)
        Me.Controls.Add(Me.grpCopyBooking)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.GroupBoxBookingCancelLog)
        Me.Controls.Add(Me.grpRestoreBooking)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtContainerOutboundNotify)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.fraCopyPaste)
        Me.Controls.Add(Me.fraReportSplitBooking)
        Me.Controls.Add(Me.grpDelayBooking)
        Me.Controls.Add(Me.dgdContianerOutboundNotify)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmContainerOutBoundNotify"
        Me.Text = "Booking - Ship Order  Number"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tbcGhiChu.ResumeLayout(False)
        Me.tbcGhiChu.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.cxtTranship.ResumeLayout(False)
        Me.cxtDestination.ResumeLayout(False)
        Me.cxtPortUploading.ResumeLayout(False)
        Me.tbcContainer.ResumeLayout(False)
        Me.tbcContainer.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tbcCongTy.ResumeLayout(False)
        Me.tbcCongTy.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpBookingOnline.ResumeLayout(False)
        Me.grpBookingOnline.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.cxtCompany.ResumeLayout(False)
        Me.grpDelayBooking.ResumeLayout(False)
        Me.grpDelayBooking.PerformLayout()
        Me.fraCopyPaste.ResumeLayout(False)
        Me.fraCopyPaste.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.fraUpdate.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.fraReportSplitBooking.ResumeLayout(False)
        Me.fraReportSplitBooking.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.dgdSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBoxBookingCancelLog.ResumeLayout(False)
        Me.GroupBoxBookingCancelLog.PerformLayout()
        Me.grpRestoreBooking.ResumeLayout(False)
        Me.grpRestoreBooking.PerformLayout()
        Me.ctxGetBookingNo.ResumeLayout(False)
        Me.grpCopyBooking.ResumeLayout(False)
        Me.grpCopyBooking.PerformLayout()
        CType(Me.dgdContianerOutboundNotify, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sentEmail.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

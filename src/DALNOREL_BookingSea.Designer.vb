Partial Class DALNOREL_BookingSea
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DALNOREL_BookingSea))
        Me.tabUpdate = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtShipperConfirmation = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtSpecialRequirement = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtFreightCharge = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtReturnFull = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtStuffing = New System.Windows.Forms.TextBox
        Me.txtVent = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtAgriculture = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtFreshAirExchange = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtReeferShipment = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtGWeightMeas = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTypePackage = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCommodity = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtVolumn = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtcargoReceiptMode = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtServiceInquired = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboPlaceOfDelivery = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboPortOfDischarge = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpETD = New System.Windows.Forms.DateTimePicker
        Me.cboPortOfLoading = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.fraUpdate = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtNotify = New System.Windows.Forms.TextBox
        Me.txtServiceEnquired = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtServiceContract = New System.Windows.Forms.TextBox
        Me.txtSCACCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboNotify = New System.Windows.Forms.ComboBox
        Me.txtPONumber = New System.Windows.Forms.TextBox
        Me.cboShipper = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdOK = New DevComponents.DotNetBar.ButtonX
        Me.cmdCanCel = New DevComponents.DotNetBar.ButtonX
        Me.cboConsignee = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtConsignee = New System.Windows.Forms.TextBox
        Me.txtShipper = New System.Windows.Forms.TextBox
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.LọcThôngTinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayDepartment = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayName = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCode = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayApprove = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUserId = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUpdateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportEcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdNhanvien = New System.Windows.Forms.DataGridView
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHIPPER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONSIGNEE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOTIFYPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PONUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERVICECONTRACTNUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERVICEENQUIRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCACCODE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VESSELVOY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PORTOFLOADING = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PORTOFDISCHARGE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLACEOFDELIVERY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SERVICEINQUIRED = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CARGORECEIPTMODE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VOLUMENUMBEREQUIPMENTTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COMMODITY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NUMBERTYPEOFPACKAGE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GROSSWEIGHTMEASUREMENT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REEFERSHIPMENTFORREEFER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FRESHAIREXCHANGEREQUIREMENTS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ventilation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AGRICULTURESHIPMENTS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.STUFFINGPLACE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RETUNRFULLCONTAINER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FREIGHTCHARGES = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SPECIALREQUIREMENTS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHIPPERCONFIRMATION = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboVesselVoy = New System.Windows.Forms.ComboBox
        CType(Me.tabUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUpdate.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdNhanvien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabUpdate
        '
        Me.tabUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tabUpdate.CanReorderTabs = False
        Me.tabUpdate.ColorScheme.TabBackground2 = System.Drawing.Color.LightSkyBlue
        Me.tabUpdate.ColorScheme.TabItemBackground = System.Drawing.Color.PowderBlue
        Me.tabUpdate.ColorScheme.TabItemBackground2 = System.Drawing.Color.LightBlue
        Me.tabUpdate.Controls.Add(Me.TabControlPanel2)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel1)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel3)
        Me.tabUpdate.Location = New System.Drawing.Point(7, 248)
        Me.tabUpdate.Name = "tabUpdate"
        Me.tabUpdate.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabUpdate.SelectedTabIndex = 0
        Me.tabUpdate.Size = New System.Drawing.Size(1075, 330)
        Me.tabUpdate.TabIndex = 40
        Me.tabUpdate.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabUpdate.Tabs.Add(Me.TabItem1)
        Me.tabUpdate.Tabs.Add(Me.TabItem2)
        Me.tabUpdate.Tabs.Add(Me.TabItem3)
        Me.tabUpdate.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.GroupPanel2)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1075, 304)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDark
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.txtShipperConfirmation)
        Me.GroupPanel2.Controls.Add(Me.Label25)
        Me.GroupPanel2.Controls.Add(Me.txtSpecialRequirement)
        Me.GroupPanel2.Controls.Add(Me.Label24)
        Me.GroupPanel2.Controls.Add(Me.txtFreightCharge)
        Me.GroupPanel2.Controls.Add(Me.Label26)
        Me.GroupPanel2.Controls.Add(Me.txtReturnFull)
        Me.GroupPanel2.Controls.Add(Me.Label29)
        Me.GroupPanel2.Controls.Add(Me.ButtonX3)
        Me.GroupPanel2.Controls.Add(Me.ButtonX4)
        Me.GroupPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel2.Location = New System.Drawing.Point(5, 3)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(1065, 293)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 42
        Me.GroupPanel2.Text = "Thông tin"
        '
        'txtShipperConfirmation
        '
        Me.txtShipperConfirmation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShipperConfirmation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipperConfirmation.Location = New System.Drawing.Point(651, 17)
        Me.txtShipperConfirmation.Multiline = True
        Me.txtShipperConfirmation.Name = "txtShipperConfirmation"
        Me.txtShipperConfirmation.Size = New System.Drawing.Size(394, 72)
        Me.txtShipperConfirmation.TabIndex = 46
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(512, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(131, 20)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "Shipper Confirmation"
        Me.Label25.UseCompatibleTextRendering = True
        '
        'txtSpecialRequirement
        '
        Me.txtSpecialRequirement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecialRequirement.Location = New System.Drawing.Point(169, 128)
        Me.txtSpecialRequirement.Multiline = True
        Me.txtSpecialRequirement.Name = "txtSpecialRequirement"
        Me.txtSpecialRequirement.Size = New System.Drawing.Size(326, 72)
        Me.txtSpecialRequirement.TabIndex = 44
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(30, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(129, 20)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "Special Requirement"
        Me.Label24.UseCompatibleTextRendering = True
        '
        'txtFreightCharge
        '
        Me.txtFreightCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreightCharge.Location = New System.Drawing.Point(169, 47)
        Me.txtFreightCharge.Multiline = True
        Me.txtFreightCharge.Name = "txtFreightCharge"
        Me.txtFreightCharge.Size = New System.Drawing.Size(326, 72)
        Me.txtFreightCharge.TabIndex = 44
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(30, 50)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 20)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Freight charges"
        Me.Label26.UseCompatibleTextRendering = True
        '
        'txtReturnFull
        '
        Me.txtReturnFull.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnFull.Location = New System.Drawing.Point(169, 17)
        Me.txtReturnFull.Name = "txtReturnFull"
        Me.txtReturnFull.Size = New System.Drawing.Size(326, 22)
        Me.txtReturnFull.TabIndex = 42
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(30, 19)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(102, 20)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Return Full Cont"
        Me.Label29.UseCompatibleTextRendering = True
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX3.Location = New System.Drawing.Point(170, 237)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX3.TabIndex = 9
        Me.ButtonX3.Text = "&Lưu"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX4.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX4.Location = New System.Drawing.Point(251, 237)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX4.TabIndex = 10
        Me.ButtonX4.Text = "&Thoát"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Update 3"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1075, 304)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDark
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cboVesselVoy)
        Me.GroupPanel1.Controls.Add(Me.txtStuffing)
        Me.GroupPanel1.Controls.Add(Me.txtVent)
        Me.GroupPanel1.Controls.Add(Me.Label23)
        Me.GroupPanel1.Controls.Add(Me.Label21)
        Me.GroupPanel1.Controls.Add(Me.txtAgriculture)
        Me.GroupPanel1.Controls.Add(Me.Label22)
        Me.GroupPanel1.Controls.Add(Me.txtFreshAirExchange)
        Me.GroupPanel1.Controls.Add(Me.Label20)
        Me.GroupPanel1.Controls.Add(Me.txtReeferShipment)
        Me.GroupPanel1.Controls.Add(Me.Label19)
        Me.GroupPanel1.Controls.Add(Me.txtGWeightMeas)
        Me.GroupPanel1.Controls.Add(Me.Label18)
        Me.GroupPanel1.Controls.Add(Me.txtTypePackage)
        Me.GroupPanel1.Controls.Add(Me.Label17)
        Me.GroupPanel1.Controls.Add(Me.txtCommodity)
        Me.GroupPanel1.Controls.Add(Me.Label16)
        Me.GroupPanel1.Controls.Add(Me.txtVolumn)
        Me.GroupPanel1.Controls.Add(Me.Label15)
        Me.GroupPanel1.Controls.Add(Me.txtcargoReceiptMode)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.txtServiceInquired)
        Me.GroupPanel1.Controls.Add(Me.Label10)
        Me.GroupPanel1.Controls.Add(Me.cboPlaceOfDelivery)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Controls.Add(Me.cboPortOfDischarge)
        Me.GroupPanel1.Controls.Add(Me.Label7)
        Me.GroupPanel1.Controls.Add(Me.dtpETD)
        Me.GroupPanel1.Controls.Add(Me.cboPortOfLoading)
        Me.GroupPanel1.Controls.Add(Me.Label14)
        Me.GroupPanel1.Controls.Add(Me.Label3)
        Me.GroupPanel1.Controls.Add(Me.Label4)
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.ButtonX2)
        Me.GroupPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(4, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1065, 293)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 41
        Me.GroupPanel1.Text = "Thông tin"
        '
        'txtStuffing
        '
        Me.txtStuffing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStuffing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStuffing.Location = New System.Drawing.Point(910, 209)
        Me.txtStuffing.Name = "txtStuffing"
        Me.txtStuffing.Size = New System.Drawing.Size(100, 22)
        Me.txtStuffing.TabIndex = 44
        '
        'txtVent
        '
        Me.txtVent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVent.Location = New System.Drawing.Point(935, 181)
        Me.txtVent.Name = "txtVent"
        Me.txtVent.Size = New System.Drawing.Size(75, 22)
        Me.txtVent.TabIndex = 44
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(817, 211)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 20)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "Stuffing Place"
        Me.Label23.UseCompatibleTextRendering = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(897, 183)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 20)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Vent"
        Me.Label21.UseCompatibleTextRendering = True
        '
        'txtAgriculture
        '
        Me.txtAgriculture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgriculture.Location = New System.Drawing.Point(669, 209)
        Me.txtAgriculture.Name = "txtAgriculture"
        Me.txtAgriculture.Size = New System.Drawing.Size(127, 22)
        Me.txtAgriculture.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(540, 211)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(129, 20)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Agriculture Shipment"
        Me.Label22.UseCompatibleTextRendering = True
        '
        'txtFreshAirExchange
        '
        Me.txtFreshAirExchange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreshAirExchange.Location = New System.Drawing.Point(669, 181)
        Me.txtFreshAirExchange.Name = "txtFreshAirExchange"
        Me.txtFreshAirExchange.Size = New System.Drawing.Size(207, 22)
        Me.txtFreshAirExchange.TabIndex = 42
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(540, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(122, 20)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Fresh Air Exchange"
        Me.Label20.UseCompatibleTextRendering = True
        '
        'txtReeferShipment
        '
        Me.txtReeferShipment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReeferShipment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReeferShipment.Location = New System.Drawing.Point(669, 142)
        Me.txtReeferShipment.Name = "txtReeferShipment"
        Me.txtReeferShipment.Size = New System.Drawing.Size(341, 22)
        Me.txtReeferShipment.TabIndex = 42
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(540, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 20)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Reefer Shipment"
        Me.Label19.UseCompatibleTextRendering = True
        '
        'txtGWeightMeas
        '
        Me.txtGWeightMeas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGWeightMeas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGWeightMeas.Location = New System.Drawing.Point(669, 103)
        Me.txtGWeightMeas.Name = "txtGWeightMeas"
        Me.txtGWeightMeas.Size = New System.Drawing.Size(341, 22)
        Me.txtGWeightMeas.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(540, 105)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 20)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "G.Weight & Meas"
        Me.Label18.UseCompatibleTextRendering = True
        '
        'txtTypePackage
        '
        Me.txtTypePackage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTypePackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTypePackage.Location = New System.Drawing.Point(669, 67)
        Me.txtTypePackage.Name = "txtTypePackage"
        Me.txtTypePackage.Size = New System.Drawing.Size(341, 22)
        Me.txtTypePackage.TabIndex = 38
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(540, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 20)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Type Package"
        Me.Label17.UseCompatibleTextRendering = True
        '
        'txtCommodity
        '
        Me.txtCommodity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommodity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommodity.Location = New System.Drawing.Point(669, 38)
        Me.txtCommodity.Name = "txtCommodity"
        Me.txtCommodity.Size = New System.Drawing.Size(341, 22)
        Me.txtCommodity.TabIndex = 36
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(540, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 20)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Commodity"
        Me.Label16.UseCompatibleTextRendering = True
        '
        'txtVolumn
        '
        Me.txtVolumn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVolumn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolumn.Location = New System.Drawing.Point(669, 6)
        Me.txtVolumn.Name = "txtVolumn"
        Me.txtVolumn.Size = New System.Drawing.Size(341, 22)
        Me.txtVolumn.TabIndex = 34
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(540, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 20)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Volumn "
        Me.Label15.UseCompatibleTextRendering = True
        '
        'txtcargoReceiptMode
        '
        Me.txtcargoReceiptMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcargoReceiptMode.Location = New System.Drawing.Point(176, 209)
        Me.txtcargoReceiptMode.Name = "txtcargoReceiptMode"
        Me.txtcargoReceiptMode.Size = New System.Drawing.Size(341, 22)
        Me.txtcargoReceiptMode.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(43, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 20)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Cargo Receipt Mode"
        Me.Label6.UseCompatibleTextRendering = True
        '
        'txtServiceInquired
        '
        Me.txtServiceInquired.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceInquired.Location = New System.Drawing.Point(176, 181)
        Me.txtServiceInquired.Name = "txtServiceInquired"
        Me.txtServiceInquired.Size = New System.Drawing.Size(341, 22)
        Me.txtServiceInquired.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(43, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 20)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Service Inquired"
        Me.Label10.UseCompatibleTextRendering = True
        '
        'cboPlaceOfDelivery
        '
        Me.cboPlaceOfDelivery.FormattingEnabled = True
        Me.cboPlaceOfDelivery.Location = New System.Drawing.Point(176, 143)
        Me.cboPlaceOfDelivery.Name = "cboPlaceOfDelivery"
        Me.cboPlaceOfDelivery.Size = New System.Drawing.Size(341, 23)
        Me.cboPlaceOfDelivery.TabIndex = 32
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(40, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 20)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Place Of Delivery"
        Me.Label8.UseCompatibleTextRendering = True
        '
        'cboPortOfDischarge
        '
        Me.cboPortOfDischarge.FormattingEnabled = True
        Me.cboPortOfDischarge.Location = New System.Drawing.Point(176, 102)
        Me.cboPortOfDischarge.Name = "cboPortOfDischarge"
        Me.cboPortOfDischarge.Size = New System.Drawing.Size(341, 23)
        Me.cboPortOfDischarge.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(40, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 20)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Port Of Discharge"
        Me.Label7.UseCompatibleTextRendering = True
        '
        'dtpETD
        '
        Me.dtpETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETD.Location = New System.Drawing.Point(176, 38)
        Me.dtpETD.Name = "dtpETD"
        Me.dtpETD.Size = New System.Drawing.Size(122, 21)
        Me.dtpETD.TabIndex = 22
        '
        'cboPortOfLoading
        '
        Me.cboPortOfLoading.FormattingEnabled = True
        Me.cboPortOfLoading.Location = New System.Drawing.Point(176, 65)
        Me.cboPortOfLoading.Name = "cboPortOfLoading"
        Me.cboPortOfLoading.Size = New System.Drawing.Size(341, 23)
        Me.cboPortOfLoading.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(40, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Port Of Loading"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(40, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "ETD"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(40, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Vessel Voy"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX1.Location = New System.Drawing.Point(176, 237)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.TabIndex = 9
        Me.ButtonX1.Text = "&Lưu"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX2.Location = New System.Drawing.Point(257, 237)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX2.TabIndex = 10
        Me.ButtonX2.Text = "&Thoát"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Update 2"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.fraUpdate)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1075, 304)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDark
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.BackColor = System.Drawing.Color.Transparent
        Me.fraUpdate.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraUpdate.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraUpdate.Controls.Add(Me.txtNotify)
        Me.fraUpdate.Controls.Add(Me.txtServiceEnquired)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txtServiceContract)
        Me.fraUpdate.Controls.Add(Me.txtSCACCode)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.Label13)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.cboNotify)
        Me.fraUpdate.Controls.Add(Me.txtPONumber)
        Me.fraUpdate.Controls.Add(Me.cboShipper)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.Label12)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCanCel)
        Me.fraUpdate.Controls.Add(Me.cboConsignee)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.txtConsignee)
        Me.fraUpdate.Controls.Add(Me.txtShipper)
        Me.fraUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraUpdate.Location = New System.Drawing.Point(3, 0)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(1065, 293)
        '
        '
        '
        Me.fraUpdate.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.fraUpdate.Style.BackColorGradientAngle = 90
        Me.fraUpdate.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.fraUpdate.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraUpdate.Style.BorderBottomWidth = 1
        Me.fraUpdate.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.fraUpdate.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraUpdate.Style.BorderLeftWidth = 1
        Me.fraUpdate.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraUpdate.Style.BorderRightWidth = 1
        Me.fraUpdate.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraUpdate.Style.BorderTopWidth = 1
        Me.fraUpdate.Style.CornerDiameter = 4
        Me.fraUpdate.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraUpdate.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraUpdate.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraUpdate.TabIndex = 22
        Me.fraUpdate.Text = "Thông tin"
        '
        'txtNotify
        '
        Me.txtNotify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotify.Location = New System.Drawing.Point(119, 134)
        Me.txtNotify.Multiline = True
        Me.txtNotify.Name = "txtNotify"
        Me.txtNotify.Size = New System.Drawing.Size(432, 53)
        Me.txtNotify.TabIndex = 26
        '
        'txtServiceEnquired
        '
        Me.txtServiceEnquired.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServiceEnquired.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceEnquired.Location = New System.Drawing.Point(691, 165)
        Me.txtServiceEnquired.Name = "txtServiceEnquired"
        Me.txtServiceEnquired.Size = New System.Drawing.Size(328, 22)
        Me.txtServiceEnquired.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(581, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Service Enquired"
        Me.Label5.UseCompatibleTextRendering = True
        '
        'txtServiceContract
        '
        Me.txtServiceContract.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServiceContract.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceContract.Location = New System.Drawing.Point(691, 194)
        Me.txtServiceContract.Name = "txtServiceContract"
        Me.txtServiceContract.Size = New System.Drawing.Size(328, 22)
        Me.txtServiceContract.TabIndex = 2
        '
        'txtSCACCode
        '
        Me.txtSCACCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSCACCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCACCode.Location = New System.Drawing.Point(691, 134)
        Me.txtSCACCode.Name = "txtSCACCode"
        Me.txtSCACCode.Size = New System.Drawing.Size(328, 22)
        Me.txtSCACCode.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(581, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Service Contract"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(581, 137)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 20)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "SCAC Code"
        Me.Label13.UseCompatibleTextRendering = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(9, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Shipper"
        '
        'cboNotify
        '
        Me.cboNotify.FormattingEnabled = True
        Me.cboNotify.Location = New System.Drawing.Point(119, 99)
        Me.cboNotify.Name = "cboNotify"
        Me.cboNotify.Size = New System.Drawing.Size(432, 23)
        Me.cboNotify.TabIndex = 22
        '
        'txtPONumber
        '
        Me.txtPONumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPONumber.Location = New System.Drawing.Point(691, 99)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Size = New System.Drawing.Size(328, 22)
        Me.txtPONumber.TabIndex = 1
        '
        'cboShipper
        '
        Me.cboShipper.FormattingEnabled = True
        Me.cboShipper.Location = New System.Drawing.Point(119, 7)
        Me.cboShipper.Name = "cboShipper"
        Me.cboShipper.Size = New System.Drawing.Size(432, 23)
        Me.cboShipper.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(581, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PO Number"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(9, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Notify Party"
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.Navy
        Me.cmdOK.Location = New System.Drawing.Point(119, 237)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "&Lưu"
        '
        'cmdCanCel
        '
        Me.cmdCanCel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCanCel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCanCel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCanCel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCanCel.Location = New System.Drawing.Point(200, 237)
        Me.cmdCanCel.Name = "cmdCanCel"
        Me.cmdCanCel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCanCel.TabIndex = 10
        Me.cmdCanCel.Text = "&Thoát"
        '
        'cboConsignee
        '
        Me.cboConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboConsignee.FormattingEnabled = True
        Me.cboConsignee.Location = New System.Drawing.Point(691, 7)
        Me.cboConsignee.Name = "cboConsignee"
        Me.cboConsignee.Size = New System.Drawing.Size(328, 23)
        Me.cboConsignee.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(581, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 16)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Consignee"
        '
        'txtConsignee
        '
        Me.txtConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsignee.Location = New System.Drawing.Point(691, 36)
        Me.txtConsignee.Multiline = True
        Me.txtConsignee.Name = "txtConsignee"
        Me.txtConsignee.Size = New System.Drawing.Size(328, 53)
        Me.txtConsignee.TabIndex = 25
        '
        'txtShipper
        '
        Me.txtShipper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipper.Location = New System.Drawing.Point(119, 36)
        Me.txtShipper.Multiline = True
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.Size = New System.Drawing.Size(432, 53)
        Me.txtShipper.TabIndex = 24
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Update 1"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LọcThôngTinToolStripMenuItem, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuDisplay, Me.smnuExportEcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1094, 24)
        Me.MenuStrip.TabIndex = 39
        Me.MenuStrip.Text = "MenuStrip"
        '
        'LọcThôngTinToolStripMenuItem
        '
        Me.LọcThôngTinToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.LọcThôngTinToolStripMenuItem.Name = "LọcThôngTinToolStripMenuItem"
        Me.LọcThôngTinToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.LọcThôngTinToolStripMenuItem.Text = "Lọc thông tin"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Navy
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(78, 20)
        Me.smnuAdd.Text = "&Thêm mới"
        Me.smnuAdd.ToolTipText = "Thêm"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Navy
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(77, 20)
        Me.smnuEdit.Text = "&Chỉnh sửa"
        Me.smnuEdit.ToolTipText = "Sữa"
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Navy
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(42, 20)
        Me.smnuDelete.Text = "&Xóa"
        Me.smnuDelete.ToolTipText = "Xóa"
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayDepartment, Me.smnuDisplayName, Me.smnuDisplayCode, Me.smnuDisplayApprove, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.Size = New System.Drawing.Size(63, 20)
        Me.smnuDisplay.Text = "&Hiển thị"
        Me.smnuDisplay.Visible = False
        '
        'smnuDisplayDepartment
        '
        Me.smnuDisplayDepartment.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayDepartment.Name = "smnuDisplayDepartment"
        Me.smnuDisplayDepartment.Size = New System.Drawing.Size(152, 22)
        Me.smnuDisplayDepartment.Text = "Department"
        Me.smnuDisplayDepartment.ToolTipText = "Tên Phòng Ban"
        '
        'smnuDisplayName
        '
        Me.smnuDisplayName.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayName.Name = "smnuDisplayName"
        Me.smnuDisplayName.Size = New System.Drawing.Size(152, 22)
        Me.smnuDisplayName.Text = "&Office"
        Me.smnuDisplayName.ToolTipText = "Tên Phòng"
        '
        'smnuDisplayCode
        '
        Me.smnuDisplayCode.Checked = True
        Me.smnuDisplayCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayCode.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayCode.Name = "smnuDisplayCode"
        Me.smnuDisplayCode.Size = New System.Drawing.Size(152, 22)
        Me.smnuDisplayCode.Text = "C&ode Office"
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Size = New System.Drawing.Size(152, 22)
        Me.smnuDisplayApprove.Text = "&Approve"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Size = New System.Drawing.Size(152, 22)
        Me.smnuDisplayUserId.Text = "Us&er Update"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Size = New System.Drawing.Size(152, 22)
        Me.smnuDisplayUpdateTime.Text = "Date &Update"
        '
        'smnuExportEcel
        '
        Me.smnuExportEcel.ForeColor = System.Drawing.Color.Navy
        Me.smnuExportEcel.Name = "smnuExportEcel"
        Me.smnuExportEcel.Size = New System.Drawing.Size(95, 20)
        Me.smnuExportEcel.Text = "Xuất ra Excel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Navy
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(53, 20)
        Me.smnuExit.Text = "Thoát"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'dgdNhanvien
        '
        Me.dgdNhanvien.AllowUserToAddRows = False
        Me.dgdNhanvien.AllowUserToDeleteRows = False
        Me.dgdNhanvien.AllowUserToOrderColumns = True
        Me.dgdNhanvien.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdNhanvien.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdNhanvien.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdNhanvien.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.editable, Me.SHIPPER, Me.CONSIGNEE, Me.NOTIFYPARTY, Me.PONUMBER, Me.SERVICECONTRACTNUMBER, Me.SERVICEENQUIRED, Me.SCACCODE, Me.VESSELVOY, Me.ETD, Me.PORTOFLOADING, Me.PORTOFDISCHARGE, Me.PLACEOFDELIVERY, Me.SERVICEINQUIRED, Me.CARGORECEIPTMODE, Me.VOLUMENUMBEREQUIPMENTTYPE, Me.COMMODITY, Me.NUMBERTYPEOFPACKAGE, Me.GROSSWEIGHTMEASUREMENT, Me.REEFERSHIPMENTFORREEFER, Me.FRESHAIREXCHANGEREQUIREMENTS, Me.Ventilation, Me.AGRICULTURESHIPMENTS, Me.STUFFINGPLACE, Me.RETUNRFULLCONTAINER, Me.FREIGHTCHARGES, Me.SPECIALREQUIREMENTS, Me.SHIPPERCONFIRMATION, Me.continued, Me.approve, Me.UserUpdate, Me.DateUpdate})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdNhanvien.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdNhanvien.Enabled = False
        Me.dgdNhanvien.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdNhanvien.Location = New System.Drawing.Point(7, 27)
        Me.dgdNhanvien.Name = "dgdNhanvien"
        Me.dgdNhanvien.Size = New System.Drawing.Size(1075, 215)
        Me.dgdNhanvien.TabIndex = 38
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "Editable"
        Me.editable.Name = "editable"
        Me.editable.ReadOnly = True
        Me.editable.Visible = False
        '
        'SHIPPER
        '
        Me.SHIPPER.DataPropertyName = "SHIPPER"
        Me.SHIPPER.HeaderText = "Shipper"
        Me.SHIPPER.Name = "SHIPPER"
        '
        'CONSIGNEE
        '
        Me.CONSIGNEE.DataPropertyName = "CONSIGNEE"
        Me.CONSIGNEE.HeaderText = "Consignee"
        Me.CONSIGNEE.Name = "CONSIGNEE"
        '
        'NOTIFYPARTY
        '
        Me.NOTIFYPARTY.DataPropertyName = "NOTIFYPARTY"
        Me.NOTIFYPARTY.HeaderText = "Notify Party"
        Me.NOTIFYPARTY.Name = "NOTIFYPARTY"
        '
        'PONUMBER
        '
        Me.PONUMBER.DataPropertyName = "PONUMBER"
        Me.PONUMBER.HeaderText = "PO Number"
        Me.PONUMBER.Name = "PONUMBER"
        '
        'SERVICECONTRACTNUMBER
        '
        Me.SERVICECONTRACTNUMBER.DataPropertyName = "SERVICECONTRACTNUMBER"
        Me.SERVICECONTRACTNUMBER.HeaderText = "Service Contract "
        Me.SERVICECONTRACTNUMBER.Name = "SERVICECONTRACTNUMBER"
        '
        'SERVICEENQUIRED
        '
        Me.SERVICEENQUIRED.DataPropertyName = "SERVICEENQUIRED"
        Me.SERVICEENQUIRED.HeaderText = "Service Enquired"
        Me.SERVICEENQUIRED.Name = "SERVICEENQUIRED"
        '
        'SCACCODE
        '
        Me.SCACCODE.DataPropertyName = "SCACCODE"
        Me.SCACCODE.HeaderText = "SCAC Code"
        Me.SCACCODE.Name = "SCACCODE"
        '
        'VESSELVOY
        '
        Me.VESSELVOY.DataPropertyName = "VESSELVOY"
        Me.VESSELVOY.HeaderText = "Vessel Voy"
        Me.VESSELVOY.Name = "VESSELVOY"
        '
        'ETD
        '
        Me.ETD.DataPropertyName = "ETD"
        Me.ETD.HeaderText = "ETD"
        Me.ETD.Name = "ETD"
        '
        'PORTOFLOADING
        '
        Me.PORTOFLOADING.DataPropertyName = "PORTOFLOADING"
        Me.PORTOFLOADING.HeaderText = "Port Of Loading"
        Me.PORTOFLOADING.Name = "PORTOFLOADING"
        '
        'PORTOFDISCHARGE
        '
        Me.PORTOFDISCHARGE.DataPropertyName = "PORTOFDISCHARGE"
        Me.PORTOFDISCHARGE.HeaderText = "Port Of Discharge"
        Me.PORTOFDISCHARGE.Name = "PORTOFDISCHARGE"
        '
        'PLACEOFDELIVERY
        '
        Me.PLACEOFDELIVERY.DataPropertyName = "PLACEOFDELIVERY"
        Me.PLACEOFDELIVERY.HeaderText = "Place Of Delivery"
        Me.PLACEOFDELIVERY.Name = "PLACEOFDELIVERY"
        '
        'SERVICEINQUIRED
        '
        Me.SERVICEINQUIRED.DataPropertyName = "SERVICEINQUIRED"
        Me.SERVICEINQUIRED.HeaderText = "Service Inquired"
        Me.SERVICEINQUIRED.Name = "SERVICEINQUIRED"
        '
        'CARGORECEIPTMODE
        '
        Me.CARGORECEIPTMODE.DataPropertyName = "CARGORECEIPTMODE"
        Me.CARGORECEIPTMODE.HeaderText = "Cargo Receipt Mode"
        Me.CARGORECEIPTMODE.Name = "CARGORECEIPTMODE"
        '
        'VOLUMENUMBEREQUIPMENTTYPE
        '
        Me.VOLUMENUMBEREQUIPMENTTYPE.DataPropertyName = "VOLUMENUMBEREQUIPMENTTYPE"
        Me.VOLUMENUMBEREQUIPMENTTYPE.HeaderText = "Volumn"
        Me.VOLUMENUMBEREQUIPMENTTYPE.Name = "VOLUMENUMBEREQUIPMENTTYPE"
        '
        'COMMODITY
        '
        Me.COMMODITY.DataPropertyName = "COMMODITY"
        Me.COMMODITY.HeaderText = "Commodity"
        Me.COMMODITY.Name = "COMMODITY"
        '
        'NUMBERTYPEOFPACKAGE
        '
        Me.NUMBERTYPEOFPACKAGE.DataPropertyName = "NUMBERTYPEOFPACKAGE"
        Me.NUMBERTYPEOFPACKAGE.HeaderText = "Number Of Package"
        Me.NUMBERTYPEOFPACKAGE.Name = "NUMBERTYPEOFPACKAGE"
        '
        'GROSSWEIGHTMEASUREMENT
        '
        Me.GROSSWEIGHTMEASUREMENT.DataPropertyName = "GROSSWEIGHTMEASUREMENT"
        Me.GROSSWEIGHTMEASUREMENT.HeaderText = "Gross Weight & Meas"
        Me.GROSSWEIGHTMEASUREMENT.Name = "GROSSWEIGHTMEASUREMENT"
        '
        'REEFERSHIPMENTFORREEFER
        '
        Me.REEFERSHIPMENTFORREEFER.DataPropertyName = "REEFERSHIPMENTFORREEFER"
        Me.REEFERSHIPMENTFORREEFER.HeaderText = "Reefer Shippment"
        Me.REEFERSHIPMENTFORREEFER.Name = "REEFERSHIPMENTFORREEFER"
        '
        'FRESHAIREXCHANGEREQUIREMENTS
        '
        Me.FRESHAIREXCHANGEREQUIREMENTS.DataPropertyName = "FRESHAIREXCHANGEREQUIREMENTS"
        Me.FRESHAIREXCHANGEREQUIREMENTS.HeaderText = "Fresh Exchange"
        Me.FRESHAIREXCHANGEREQUIREMENTS.Name = "FRESHAIREXCHANGEREQUIREMENTS"
        '
        'Ventilation
        '
        Me.Ventilation.DataPropertyName = "Ventilation"
        Me.Ventilation.HeaderText = "Vent"
        Me.Ventilation.Name = "Ventilation"
        '
        'AGRICULTURESHIPMENTS
        '
        Me.AGRICULTURESHIPMENTS.DataPropertyName = "AGRICULTURESHIPMENTS"
        Me.AGRICULTURESHIPMENTS.HeaderText = "Agricuture Shipment"
        Me.AGRICULTURESHIPMENTS.Name = "AGRICULTURESHIPMENTS"
        '
        'STUFFINGPLACE
        '
        Me.STUFFINGPLACE.DataPropertyName = "STUFFINGPLACE"
        Me.STUFFINGPLACE.HeaderText = "Stuffing Place"
        Me.STUFFINGPLACE.Name = "STUFFINGPLACE"
        '
        'RETUNRFULLCONTAINER
        '
        Me.RETUNRFULLCONTAINER.DataPropertyName = "RETUNRFULLCONTAINER"
        Me.RETUNRFULLCONTAINER.HeaderText = "Return Full Cont"
        Me.RETUNRFULLCONTAINER.Name = "RETUNRFULLCONTAINER"
        '
        'FREIGHTCHARGES
        '
        Me.FREIGHTCHARGES.DataPropertyName = "FREIGHTCHARGES"
        Me.FREIGHTCHARGES.HeaderText = "Freight charges"
        Me.FREIGHTCHARGES.Name = "FREIGHTCHARGES"
        '
        'SPECIALREQUIREMENTS
        '
        Me.SPECIALREQUIREMENTS.DataPropertyName = "SPECIALREQUIREMENTS"
        Me.SPECIALREQUIREMENTS.HeaderText = "Special Requirement"
        Me.SPECIALREQUIREMENTS.Name = "SPECIALREQUIREMENTS"
        '
        'SHIPPERCONFIRMATION
        '
        Me.SHIPPERCONFIRMATION.DataPropertyName = "SHIPPERCONFIRMATION"
        Me.SHIPPERCONFIRMATION.HeaderText = "Shipper Confirmation"
        Me.SHIPPERCONFIRMATION.Name = "SHIPPERCONFIRMATION"
        '
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "Continued"
        Me.continued.Name = "continued"
        Me.continued.ReadOnly = True
        Me.continued.Visible = False
        '
        'approve
        '
        Me.approve.DataPropertyName = "approve"
        Me.approve.HeaderText = "Duyệt"
        Me.approve.Name = "approve"
        Me.approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.approve.ToolTipText = "Duyệt"
        '
        'UserUpdate
        '
        Me.UserUpdate.DataPropertyName = "userupdate"
        Me.UserUpdate.HeaderText = "Người cập nhật"
        Me.UserUpdate.Name = "UserUpdate"
        Me.UserUpdate.ReadOnly = True
        '
        'DateUpdate
        '
        Me.DateUpdate.DataPropertyName = "dateUpdate"
        Me.DateUpdate.HeaderText = "Ngày cập nhật"
        Me.DateUpdate.Name = "DateUpdate"
        Me.DateUpdate.ReadOnly = True
        '
        'cboVesselVoy
        '
        Me.cboVesselVoy.FormattingEnabled = True
        Me.cboVesselVoy.Location = New System.Drawing.Point(176, 6)
        Me.cboVesselVoy.Name = "cboVesselVoy"
        Me.cboVesselVoy.Size = New System.Drawing.Size(341, 23)
        Me.cboVesselVoy.TabIndex = 46
        '
        'DALNOREL_BookingSea
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1094, 590)
        Me.Controls.Add(Me.tabUpdate)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.dgdNhanvien)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DALNOREL_BookingSea"
        Me.Text = "DALNOREL_Booking Sea"
        CType(Me.tabUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUpdate.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdNhanvien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

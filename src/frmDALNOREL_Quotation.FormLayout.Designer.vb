Partial Class frmDALNOREL_Quotation
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDALNOREL_Quotation))
        Me.tabUpdate = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.fraUpdate = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPayment = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtScheduleTransit = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCommodity = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtTransportMode = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtDestination = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtValidity = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCarrier = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtOrigin = New System.Windows.Forms.TextBox
        Me.cboCus = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdOK = New DevComponents.DotNetBar.ButtonX
        Me.cmdCanCel = New DevComponents.DotNetBar.ButtonX
        Me.txtCus = New System.Windows.Forms.TextBox
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdOKCharge = New System.Windows.Forms.Button
        Me.cmdCancelCharge = New System.Windows.Forms.Button
        Me.txtOceanFreightPerCBMorTON = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDest = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.dgdCharge = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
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
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdNhanvien = New System.Windows.Forms.DataGridView
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.khachhangid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.origin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Ngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.destination = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Validity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.transportMode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Commodity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScheduleTransit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Payment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LCLSeaFreightID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuotationID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DEst = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OceanFreightPerCBMorTON = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Frequency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Route = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TerminalPort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Valid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remarksLCL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPOL = New System.Windows.Forms.TextBox
        Me.txtFrequency = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTransitTime = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtValid = New System.Windows.Forms.TextBox
        Me.txtTransitPort = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.tabUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUpdate.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dgdCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdNhanvien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tabUpdate.Controls.Add(Me.TabControlPanel4)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel5)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel6)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel3)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel2)
        Me.tabUpdate.Controls.Add(Me.TabControlPanel1)
        Me.tabUpdate.Location = New System.Drawing.Point(7, 242)
        Me.tabUpdate.Name = "tabUpdate"
        Me.tabUpdate.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabUpdate.SelectedTabIndex = 0
        Me.tabUpdate.Size = New System.Drawing.Size(1009, 321)
        Me.tabUpdate.TabIndex = 43
        Me.tabUpdate.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabUpdate.Tabs.Add(Me.TabItem1)
        Me.tabUpdate.Tabs.Add(Me.TabItem2)
        Me.tabUpdate.Tabs.Add(Me.TabItem3)
        Me.tabUpdate.Tabs.Add(Me.TabItem4)
        Me.tabUpdate.Tabs.Add(Me.TabItem5)
        Me.tabUpdate.Tabs.Add(Me.TabItem6)
        Me.tabUpdate.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.fraUpdate)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1009, 295)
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
        Me.fraUpdate.Controls.Add(Me.txtDate)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.txtNo)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtPayment)
        Me.fraUpdate.Controls.Add(Me.Label24)
        Me.fraUpdate.Controls.Add(Me.txtScheduleTransit)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txtCommodity)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.txtTransportMode)
        Me.fraUpdate.Controls.Add(Me.Label32)
        Me.fraUpdate.Controls.Add(Me.txtDestination)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.txtValidity)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txtCarrier)
        Me.fraUpdate.Controls.Add(Me.Label13)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.txtOrigin)
        Me.fraUpdate.Controls.Add(Me.cboCus)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCanCel)
        Me.fraUpdate.Controls.Add(Me.txtCus)
        Me.fraUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraUpdate.Location = New System.Drawing.Point(3, 0)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(999, 293)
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
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(365, 3)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(183, 21)
        Me.txtDate.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(319, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 20)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Date :"
        Me.Label4.UseCompatibleTextRendering = True
        '
        'txtNo
        '
        Me.txtNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNo.Location = New System.Drawing.Point(116, 3)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Size = New System.Drawing.Size(137, 22)
        Me.txtNo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(28, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 20)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "No. :"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'txtPayment
        '
        Me.txtPayment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment.Location = New System.Drawing.Point(681, 86)
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Size = New System.Drawing.Size(256, 22)
        Me.txtPayment.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(565, 89)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 20)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Payment :"
        Me.Label24.UseCompatibleTextRendering = True
        '
        'txtScheduleTransit
        '
        Me.txtScheduleTransit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScheduleTransit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScheduleTransit.Location = New System.Drawing.Point(681, 58)
        Me.txtScheduleTransit.Name = "txtScheduleTransit"
        Me.txtScheduleTransit.Size = New System.Drawing.Size(256, 22)
        Me.txtScheduleTransit.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(565, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 20)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Schedule Transit :"
        Me.Label16.UseCompatibleTextRendering = True
        '
        'txtCommodity
        '
        Me.txtCommodity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommodity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommodity.Location = New System.Drawing.Point(681, 30)
        Me.txtCommodity.Name = "txtCommodity"
        Me.txtCommodity.Size = New System.Drawing.Size(256, 22)
        Me.txtCommodity.TabIndex = 8
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(565, 33)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 20)
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "Commodity :"
        Me.Label34.UseCompatibleTextRendering = True
        '
        'txtTransportMode
        '
        Me.txtTransportMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTransportMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportMode.Location = New System.Drawing.Point(681, 3)
        Me.txtTransportMode.Name = "txtTransportMode"
        Me.txtTransportMode.Size = New System.Drawing.Size(256, 22)
        Me.txtTransportMode.TabIndex = 7
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(565, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(106, 20)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Transport Mode :"
        Me.Label32.UseCompatibleTextRendering = True
        '
        'txtDestination
        '
        Me.txtDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestination.Location = New System.Drawing.Point(116, 158)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.Size = New System.Drawing.Size(432, 22)
        Me.txtDestination.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(28, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 16)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Destination :"
        '
        'txtValidity
        '
        Me.txtValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidity.Location = New System.Drawing.Point(116, 214)
        Me.txtValidity.Name = "txtValidity"
        Me.txtValidity.Size = New System.Drawing.Size(432, 22)
        Me.txtValidity.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(28, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Validity :"
        Me.Label5.UseCompatibleTextRendering = True
        '
        'txtCarrier
        '
        Me.txtCarrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCarrier.Location = New System.Drawing.Point(116, 186)
        Me.txtCarrier.Name = "txtCarrier"
        Me.txtCarrier.Size = New System.Drawing.Size(432, 22)
        Me.txtCarrier.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(28, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 20)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Carrier :"
        Me.Label13.UseCompatibleTextRendering = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(28, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Customer :"
        '
        'txtOrigin
        '
        Me.txtOrigin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigin.Location = New System.Drawing.Point(116, 130)
        Me.txtOrigin.Name = "txtOrigin"
        Me.txtOrigin.Size = New System.Drawing.Size(432, 22)
        Me.txtOrigin.TabIndex = 3
        '
        'cboCus
        '
        Me.cboCus.FormattingEnabled = True
        Me.cboCus.Location = New System.Drawing.Point(116, 35)
        Me.cboCus.Name = "cboCus"
        Me.cboCus.Size = New System.Drawing.Size(432, 23)
        Me.cboCus.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(28, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Origin :"
        '
        'cmdOK
        '
        Me.cmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.Navy
        Me.cmdOK.Location = New System.Drawing.Point(65, 241)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "&Lưu"
        '
        'cmdCanCel
        '
        Me.cmdCanCel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCanCel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCanCel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCanCel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCanCel.Location = New System.Drawing.Point(146, 241)
        Me.cmdCanCel.Name = "cmdCanCel"
        Me.cmdCanCel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCanCel.TabIndex = 12
        Me.cmdCanCel.Text = "&Thoát"
        '
        'txtCus
        '
        Me.txtCus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCus.Location = New System.Drawing.Point(116, 64)
        Me.txtCus.Multiline = True
        Me.txtCus.Name = "txtCus"
        Me.txtCus.Size = New System.Drawing.Size(432, 53)
        Me.txtCus.TabIndex = 24
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Customer"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.GroupPanel5)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(1009, 295)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDark
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "LOCAL CHARGES AT DESTINATION"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.GroupPanel4)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(1009, 295)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDark
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "EX-WORKS CHARGES "
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel3)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1009, 295)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDark
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "AIRFREIGHT TO TAN SON NHAT AIRPORT ( SGN ) & NOI BAI AIRPORT ( HAN )"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.GroupPanel2)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1009, 295)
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
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "FCL Sea Freight"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1009, 295)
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
        Me.GroupPanel1.Controls.Add(Me.txtRemarks)
        Me.GroupPanel1.Controls.Add(Me.Label7)
        Me.GroupPanel1.Controls.Add(Me.txtValid)
        Me.GroupPanel1.Controls.Add(Me.txtTransitPort)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Controls.Add(Me.Label10)
        Me.GroupPanel1.Controls.Add(Me.txtTransitTime)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.txtFrequency)
        Me.GroupPanel1.Controls.Add(Me.txtPOL)
        Me.GroupPanel1.Controls.Add(Me.cmdExit)
        Me.GroupPanel1.Controls.Add(Me.cmdOKCharge)
        Me.GroupPanel1.Controls.Add(Me.cmdCancelCharge)
        Me.GroupPanel1.Controls.Add(Me.txtOceanFreightPerCBMorTON)
        Me.GroupPanel1.Controls.Add(Me.Label30)
        Me.GroupPanel1.Controls.Add(Me.txtDest)
        Me.GroupPanel1.Controls.Add(Me.Label27)
        Me.GroupPanel1.Controls.Add(Me.Label12)
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.dgdCharge)
        Me.GroupPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(5, 6)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(999, 280)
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
        Me.GroupPanel1.TabIndex = 23
        Me.GroupPanel1.Text = "Thông tin"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(287, 223)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 23)
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdOKCharge
        '
        Me.cmdOKCharge.Location = New System.Drawing.Point(125, 223)
        Me.cmdOKCharge.Name = "cmdOKCharge"
        Me.cmdOKCharge.Size = New System.Drawing.Size(75, 23)
        Me.cmdOKCharge.TabIndex = 7
        Me.cmdOKCharge.Text = "Ok"
        Me.cmdOKCharge.UseVisualStyleBackColor = True
        '
        'cmdCancelCharge
        '
        Me.cmdCancelCharge.Location = New System.Drawing.Point(206, 223)
        Me.cmdCancelCharge.Name = "cmdCancelCharge"
        Me.cmdCancelCharge.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelCharge.TabIndex = 8
        Me.cmdCancelCharge.Text = "Cancel"
        Me.cmdCancelCharge.UseVisualStyleBackColor = True
        '
        'txtOceanFreightPerCBMorTON
        '
        Me.txtOceanFreightPerCBMorTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOceanFreightPerCBMorTON.Location = New System.Drawing.Point(583, 160)
        Me.txtOceanFreightPerCBMorTON.Name = "txtOceanFreightPerCBMorTON"
        Me.txtOceanFreightPerCBMorTON.Size = New System.Drawing.Size(132, 22)
        Me.txtOceanFreightPerCBMorTON.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(385, 191)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 20)
        Me.Label30.TabIndex = 46
        Me.Label30.Text = "Frequency :"
        Me.Label30.UseCompatibleTextRendering = True
        '
        'txtDest
        '
        Me.txtDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDest.Location = New System.Drawing.Point(126, 188)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(236, 22)
        Me.txtDest.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(385, 161)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(184, 20)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "OceanFreightPerCBMorTON :"
        Me.Label27.UseCompatibleTextRendering = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Dest :"
        Me.Label12.UseCompatibleTextRendering = True
        '
        'dgdCharge
        '
        Me.dgdCharge.AllowUserToAddRows = False
        Me.dgdCharge.AllowUserToDeleteRows = False
        Me.dgdCharge.AllowUserToOrderColumns = True
        Me.dgdCharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LCLSeaFreightID, Me.QuotationID, Me.POL, Me.DEst, Me.OceanFreightPerCBMorTON, Me.Frequency, Me.TT, Me.Route, Me.TerminalPort, Me.Valid, Me.remarksLCL})
        Me.dgdCharge.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCharge.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdCharge.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdCharge.Location = New System.Drawing.Point(11, 11)
        Me.dgdCharge.Name = "dgdCharge"
        Me.dgdCharge.Size = New System.Drawing.Size(979, 139)
        Me.dgdCharge.TabIndex = 44
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(117, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "LCL Sea Freight"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LọcThôngTinToolStripMenuItem, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuDisplay, Me.smnuExportEcel, Me.PrintToolStripMenuItem, Me.EmailToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip.TabIndex = 42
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
        Me.smnuDisplayDepartment.Size = New System.Drawing.Size(159, 22)
        Me.smnuDisplayDepartment.Text = "Department"
        Me.smnuDisplayDepartment.ToolTipText = "Tên Phòng Ban"
        '
        'smnuDisplayName
        '
        Me.smnuDisplayName.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayName.Name = "smnuDisplayName"
        Me.smnuDisplayName.Size = New System.Drawing.Size(159, 22)
        Me.smnuDisplayName.Text = "&Office"
        Me.smnuDisplayName.ToolTipText = "Tên Phòng"
        '
        'smnuDisplayCode
        '
        Me.smnuDisplayCode.Checked = True
        Me.smnuDisplayCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayCode.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayCode.Name = "smnuDisplayCode"
        Me.smnuDisplayCode.Size = New System.Drawing.Size(159, 22)
        Me.smnuDisplayCode.Text = "C&ode Office"
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Size = New System.Drawing.Size(159, 22)
        Me.smnuDisplayApprove.Text = "&Approve"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Size = New System.Drawing.Size(159, 22)
        Me.smnuDisplayUserId.Text = "Us&er Update"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.ForeColor = System.Drawing.Color.Navy
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Size = New System.Drawing.Size(159, 22)
        Me.smnuDisplayUpdateTime.Text = "Date &Update"
        '
        'smnuExportEcel
        '
        Me.smnuExportEcel.ForeColor = System.Drawing.Color.Navy
        Me.smnuExportEcel.Name = "smnuExportEcel"
        Me.smnuExportEcel.Size = New System.Drawing.Size(95, 20)
        Me.smnuExportEcel.Text = "Xuất ra Excel"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'EmailToolStripMenuItem
        '
        Me.EmailToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.EmailToolStripMenuItem.Name = "EmailToolStripMenuItem"
        Me.EmailToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.EmailToolStripMenuItem.Text = "Email"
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
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdNhanvien.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgdNhanvien.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdNhanvien.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.No, Me.khachhangid, Me.origin, Me.Ngay, Me.Company, Me.destination, Me.Carrier, Me.Validity, Me.transportMode, Me.Commodity, Me.ScheduleTransit, Me.Payment, Me.editable, Me.continued, Me.approve, Me.UserUpdate, Me.DateUpdate})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdNhanvien.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgdNhanvien.Enabled = False
        Me.dgdNhanvien.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdNhanvien.Location = New System.Drawing.Point(7, 27)
        Me.dgdNhanvien.Name = "dgdNhanvien"
        Me.dgdNhanvien.Size = New System.Drawing.Size(1009, 209)
        Me.dgdNhanvien.TabIndex = 41
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        '
        'No
        '
        Me.No.DataPropertyName = "no"
        Me.No.HeaderText = "No"
        Me.No.Name = "No"
        '
        'khachhangid
        '
        Me.khachhangid.DataPropertyName = "khachhangid"
        Me.khachhangid.HeaderText = "khachhangid"
        Me.khachhangid.Name = "khachhangid"
        Me.khachhangid.Visible = False
        '
        'origin
        '
        Me.origin.DataPropertyName = "origin"
        Me.origin.HeaderText = "Origin"
        Me.origin.Name = "origin"
        '
        'Ngay
        '
        Me.Ngay.DataPropertyName = "date"
        Me.Ngay.HeaderText = "Date"
        Me.Ngay.Name = "Ngay"
        '
        'Company
        '
        Me.Company.DataPropertyName = "company"
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        '
        'destination
        '
        Me.destination.DataPropertyName = "destination"
        Me.destination.HeaderText = "Destination"
        Me.destination.Name = "destination"
        '
        'Carrier
        '
        Me.Carrier.DataPropertyName = "Carrier"
        Me.Carrier.HeaderText = "Carrier"
        Me.Carrier.Name = "Carrier"
        '
        'Validity
        '
        Me.Validity.DataPropertyName = "Validity"
        Me.Validity.HeaderText = "Vaidity"
        Me.Validity.Name = "Validity"
        '
        'transportMode
        '
        Me.transportMode.DataPropertyName = "transportMode"
        Me.transportMode.HeaderText = "Transport Mode"
        Me.transportMode.Name = "transportMode"
        '
        'Commodity
        '
        Me.Commodity.DataPropertyName = "Commodity"
        Me.Commodity.HeaderText = "Commodity"
        Me.Commodity.Name = "Commodity"
        '
        'ScheduleTransit
        '
        Me.ScheduleTransit.DataPropertyName = "Schedule_Transit"
        Me.ScheduleTransit.HeaderText = "Schedule Transit"
        Me.ScheduleTransit.Name = "ScheduleTransit"
        '
        'Payment
        '
        Me.Payment.DataPropertyName = "Payment"
        Me.Payment.HeaderText = "Payment"
        Me.Payment.Name = "Payment"
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "Editable"
        Me.editable.Name = "editable"
        Me.editable.ReadOnly = True
        Me.editable.Visible = False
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
        'LCLSeaFreightID
        '
        Me.LCLSeaFreightID.DataPropertyName = "LCLSeaFreightID"
        Me.LCLSeaFreightID.HeaderText = "LCLSeaFreightID"
        Me.LCLSeaFreightID.Name = "LCLSeaFreightID"
        Me.LCLSeaFreightID.Visible = False
        '
        'QuotationID
        '
        Me.QuotationID.DataPropertyName = "QuotationID"
        Me.QuotationID.HeaderText = "QuotationID"
        Me.QuotationID.Name = "QuotationID"
        Me.QuotationID.Visible = False
        '
        'POL
        '
        Me.POL.DataPropertyName = "POL"
        Me.POL.HeaderText = "POL"
        Me.POL.Name = "POL"
        '
        'DEst
        '
        Me.DEst.DataPropertyName = "Dest"
        Me.DEst.HeaderText = "Dest"
        Me.DEst.Name = "DEst"
        '
        'OceanFreightPerCBMorTON
        '
        Me.OceanFreightPerCBMorTON.DataPropertyName = "OceanFreightPerCBMorTON"
        Me.OceanFreightPerCBMorTON.HeaderText = "OceanFreightPerCBMorTON"
        Me.OceanFreightPerCBMorTON.Name = "OceanFreightPerCBMorTON"
        '
        'Frequency
        '
        Me.Frequency.DataPropertyName = "Frequency"
        Me.Frequency.HeaderText = "Frequency"
        Me.Frequency.Name = "Frequency"
        '
        'TT
        '
        Me.TT.DataPropertyName = "TT"
        Me.TT.HeaderText = "Transit Time"
        Me.TT.Name = "TT"
        '
        'Route
        '
        Me.Route.DataPropertyName = "Route"
        Me.Route.HeaderText = "Route"
        Me.Route.Name = "Route"
        '
        'TerminalPort
        '
        Me.TerminalPort.DataPropertyName = "TerminalPort"
        Me.TerminalPort.HeaderText = "Terminal Port"
        Me.TerminalPort.Name = "TerminalPort"
        '
        'Valid
        '
        Me.Valid.DataPropertyName = "Valid"
        Me.Valid.HeaderText = "Valid"
        Me.Valid.Name = "Valid"
        '
        'remarksLCL
        '
        Me.remarksLCL.DataPropertyName = "remarks"
        Me.remarksLCL.HeaderText = "Remarks"
        Me.remarksLCL.Name = "remarksLCL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 20)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "POL :"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'txtPOL
        '
        Me.txtPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOL.Location = New System.Drawing.Point(126, 159)
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.Size = New System.Drawing.Size(236, 22)
        Me.txtPOL.TabIndex = 58
        '
        'txtFrequency
        '
        Me.txtFrequency.Location = New System.Drawing.Point(583, 188)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Size = New System.Drawing.Size(132, 21)
        Me.txtFrequency.TabIndex = 59
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(385, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 20)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Transit Time :"
        Me.Label6.UseCompatibleTextRendering = True
        '
        'txtTransitTime
        '
        Me.txtTransitTime.Location = New System.Drawing.Point(583, 215)
        Me.txtTransitTime.Name = "txtTransitTime"
        Me.txtTransitTime.Size = New System.Drawing.Size(132, 21)
        Me.txtTransitTime.TabIndex = 61
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(858, 215)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(132, 21)
        Me.txtRemarks.TabIndex = 67
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(738, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 20)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Remarks :"
        Me.Label7.UseCompatibleTextRendering = True
        '
        'txtValid
        '
        Me.txtValid.Location = New System.Drawing.Point(858, 188)
        Me.txtValid.Name = "txtValid"
        Me.txtValid.Size = New System.Drawing.Size(132, 21)
        Me.txtValid.TabIndex = 65
        '
        'txtTransitPort
        '
        Me.txtTransitPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransitPort.Location = New System.Drawing.Point(858, 160)
        Me.txtTransitPort.Name = "txtTransitPort"
        Me.txtTransitPort.Size = New System.Drawing.Size(132, 22)
        Me.txtTransitPort.TabIndex = 62
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(738, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 20)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Valid :"
        Me.Label8.UseCompatibleTextRendering = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(738, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 20)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Terminal Port :"
        Me.Label10.UseCompatibleTextRendering = True
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.TextBox1)
        Me.GroupPanel2.Controls.Add(Me.Label14)
        Me.GroupPanel2.Controls.Add(Me.TextBox2)
        Me.GroupPanel2.Controls.Add(Me.TextBox3)
        Me.GroupPanel2.Controls.Add(Me.Label15)
        Me.GroupPanel2.Controls.Add(Me.Label17)
        Me.GroupPanel2.Controls.Add(Me.TextBox4)
        Me.GroupPanel2.Controls.Add(Me.Label18)
        Me.GroupPanel2.Controls.Add(Me.TextBox5)
        Me.GroupPanel2.Controls.Add(Me.TextBox6)
        Me.GroupPanel2.Controls.Add(Me.Button1)
        Me.GroupPanel2.Controls.Add(Me.Button2)
        Me.GroupPanel2.Controls.Add(Me.Button3)
        Me.GroupPanel2.Controls.Add(Me.TextBox7)
        Me.GroupPanel2.Controls.Add(Me.Label19)
        Me.GroupPanel2.Controls.Add(Me.TextBox8)
        Me.GroupPanel2.Controls.Add(Me.Label20)
        Me.GroupPanel2.Controls.Add(Me.Label21)
        Me.GroupPanel2.Controls.Add(Me.Label22)
        Me.GroupPanel2.Controls.Add(Me.DataGridView1)
        Me.GroupPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel2.Location = New System.Drawing.Point(5, 7)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(999, 280)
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
        Me.GroupPanel2.TabIndex = 24
        Me.GroupPanel2.Text = "Thông tin"
        '
        'TextBox1
        '
        TextBox1.Location = New System.Drawing.Point(858, 215)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(132, 21)
        TextBox1.TabIndex = 67
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label14.Location = New System.Drawing.Point(738, 223)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(66, 20)
        Label14.TabIndex = 66
        Label14.Text = "Remarks :"
        Label14.UseCompatibleTextRendering = True
        '
        'TextBox2
        '
        TextBox2.Location = New System.Drawing.Point(858, 188)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New System.Drawing.Size(132, 21)
        TextBox2.TabIndex = 65
        '
        'TextBox3
        '
        TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox3.Location = New System.Drawing.Point(858, 160)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(132, 22)
        TextBox3.TabIndex = 62
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label15.Location = New System.Drawing.Point(738, 191)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(42, 20)
        Label15.TabIndex = 64
        Label15.Text = "Valid :"
        Label15.UseCompatibleTextRendering = True
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label17.Location = New System.Drawing.Point(738, 161)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(92, 20)
        Label17.TabIndex = 63
        Label17.Text = "Terminal Port :"
        Label17.UseCompatibleTextRendering = True
        '
        'TextBox4
        '
        TextBox4.Location = New System.Drawing.Point(583, 215)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New System.Drawing.Size(132, 21)
        TextBox4.TabIndex = 61
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label18.Location = New System.Drawing.Point(385, 223)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(86, 20)
        Label18.TabIndex = 60
        Label18.Text = "Transit Time :"
        Label18.UseCompatibleTextRendering = True
        '
        'TextBox5
        '
        TextBox5.Location = New System.Drawing.Point(583, 188)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New System.Drawing.Size(132, 21)
        TextBox5.TabIndex = 59
        '
        'TextBox6
        '
        TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox6.Location = New System.Drawing.Point(126, 159)
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New System.Drawing.Size(236, 22)
        TextBox6.TabIndex = 58
        '
        'Button1
        '
        Button1.Location = New System.Drawing.Point(287, 223)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(75, 23)
        Button1.TabIndex = 9
        Button1.Text = "Exit"
        Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Button2.Location = New System.Drawing.Point(125, 223)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(75, 23)
        Button2.TabIndex = 7
        Button2.Text = "Ok"
        Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Button3.Location = New System.Drawing.Point(206, 223)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(75, 23)
        Button3.TabIndex = 8
        Button3.Text = "Cancel"
        Button3.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox7.Location = New System.Drawing.Point(583, 160)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New System.Drawing.Size(132, 22)
        TextBox7.TabIndex = 2
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label19.Location = New System.Drawing.Point(385, 191)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(75, 20)
        Label19.TabIndex = 46
        Label19.Text = "Frequency :"
        Label19.UseCompatibleTextRendering = True
        '
        'TextBox8
        '
        TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox8.Location = New System.Drawing.Point(126, 188)
        TextBox8.Name = "TextBox8"
        TextBox8.Size = New System.Drawing.Size(236, 22)
        TextBox8.TabIndex = 1
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label20.Location = New System.Drawing.Point(385, 161)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(184, 20)
        Label20.TabIndex = 45
        Label20.Text = "OceanFreightPerCBMorTON :"
        Label20.UseCompatibleTextRendering = True
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label21.Location = New System.Drawing.Point(10, 191)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(40, 20)
        Label21.TabIndex = 48
        Label21.Text = "Dest :"
        Label21.UseCompatibleTextRendering = True
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label22.Location = New System.Drawing.Point(10, 162)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(39, 20)
        Label22.TabIndex = 47
        Label22.Text = "POL :"
        Label22.UseCompatibleTextRendering = True
        '
        'DataGridView1
        '
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.AllowUserToOrderColumns = True
        DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn3, DataGridViewTextBoxColumn4, DataGridViewTextBoxColumn5, DataGridViewTextBoxColumn6, DataGridViewTextBoxColumn7, DataGridViewTextBoxColumn8, DataGridViewTextBoxColumn9, DataGridViewTextBoxColumn10, DataGridViewTextBoxColumn11, DataGridViewTextBoxColumn12})
        DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle4
        DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridView1.Location = New System.Drawing.Point(11, 11)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.Size = New System.Drawing.Size(973, 139)
        DataGridView1.TabIndex = 44
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewTextBoxColumn2.DataPropertyName = "LCLSeaFreightID"
        DataGridViewTextBoxColumn2.HeaderText = "LCLSeaFreightID"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewTextBoxColumn3.DataPropertyName = "QuotationID"
        DataGridViewTextBoxColumn3.HeaderText = "QuotationID"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewTextBoxColumn4.DataPropertyName = "POL"
        DataGridViewTextBoxColumn4.HeaderText = "POL"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewTextBoxColumn5.DataPropertyName = "Dest"
        DataGridViewTextBoxColumn5.HeaderText = "Dest"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewTextBoxColumn6.DataPropertyName = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn6.HeaderText = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewTextBoxColumn7.DataPropertyName = "Frequency"
        DataGridViewTextBoxColumn7.HeaderText = "Frequency"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewTextBoxColumn8.DataPropertyName = "TT"
        DataGridViewTextBoxColumn8.HeaderText = "Transit Time"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewTextBoxColumn9.DataPropertyName = "Route"
        DataGridViewTextBoxColumn9.HeaderText = "Route"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewTextBoxColumn10.DataPropertyName = "TerminalPort"
        DataGridViewTextBoxColumn10.HeaderText = "Terminal Port"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewTextBoxColumn11.DataPropertyName = "Valid"
        DataGridViewTextBoxColumn11.HeaderText = "Valid"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewTextBoxColumn12.DataPropertyName = "remarks"
        DataGridViewTextBoxColumn12.HeaderText = "Remarks"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.TextBox9)
        Me.GroupPanel3.Controls.Add(Me.Label23)
        Me.GroupPanel3.Controls.Add(Me.TextBox10)
        Me.GroupPanel3.Controls.Add(Me.TextBox11)
        Me.GroupPanel3.Controls.Add(Me.Label25)
        Me.GroupPanel3.Controls.Add(Me.Label26)
        Me.GroupPanel3.Controls.Add(Me.TextBox12)
        Me.GroupPanel3.Controls.Add(Me.Label28)
        Me.GroupPanel3.Controls.Add(Me.TextBox13)
        Me.GroupPanel3.Controls.Add(Me.TextBox14)
        Me.GroupPanel3.Controls.Add(Me.Button4)
        Me.GroupPanel3.Controls.Add(Me.Button5)
        Me.GroupPanel3.Controls.Add(Me.Button6)
        Me.GroupPanel3.Controls.Add(Me.TextBox15)
        Me.GroupPanel3.Controls.Add(Me.Label29)
        Me.GroupPanel3.Controls.Add(Me.TextBox16)
        Me.GroupPanel3.Controls.Add(Me.Label31)
        Me.GroupPanel3.Controls.Add(Me.Label33)
        Me.GroupPanel3.Controls.Add(Me.Label35)
        Me.GroupPanel3.Controls.Add(Me.DataGridView2)
        Me.GroupPanel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel3.Location = New System.Drawing.Point(10, 4)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(999, 280)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.TabIndex = 44
        Me.GroupPanel3.Text = "Thông tin"
        '
        'TextBox9
        '
        TextBox9.Location = New System.Drawing.Point(858, 215)
        TextBox9.Name = "TextBox9"
        TextBox9.Size = New System.Drawing.Size(132, 21)
        TextBox9.TabIndex = 67
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label23.Location = New System.Drawing.Point(738, 223)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(66, 20)
        Label23.TabIndex = 66
        Label23.Text = "Remarks :"
        Label23.UseCompatibleTextRendering = True
        '
        'TextBox10
        '
        TextBox10.Location = New System.Drawing.Point(858, 188)
        TextBox10.Name = "TextBox10"
        TextBox10.Size = New System.Drawing.Size(132, 21)
        TextBox10.TabIndex = 65
        '
        'TextBox11
        '
        TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox11.Location = New System.Drawing.Point(858, 160)
        TextBox11.Name = "TextBox11"
        TextBox11.Size = New System.Drawing.Size(132, 22)
        TextBox11.TabIndex = 62
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label25.Location = New System.Drawing.Point(738, 191)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(42, 20)
        Label25.TabIndex = 64
        Label25.Text = "Valid :"
        Label25.UseCompatibleTextRendering = True
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label26.Location = New System.Drawing.Point(738, 161)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(92, 20)
        Label26.TabIndex = 63
        Label26.Text = "Terminal Port :"
        Label26.UseCompatibleTextRendering = True
        '
        'TextBox12
        '
        TextBox12.Location = New System.Drawing.Point(583, 215)
        TextBox12.Name = "TextBox12"
        TextBox12.Size = New System.Drawing.Size(132, 21)
        TextBox12.TabIndex = 61
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label28.Location = New System.Drawing.Point(385, 223)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(86, 20)
        Label28.TabIndex = 60
        Label28.Text = "Transit Time :"
        Label28.UseCompatibleTextRendering = True
        '
        'TextBox13
        '
        TextBox13.Location = New System.Drawing.Point(583, 188)
        TextBox13.Name = "TextBox13"
        TextBox13.Size = New System.Drawing.Size(132, 21)
        TextBox13.TabIndex = 59
        '
        'TextBox14
        '
        TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox14.Location = New System.Drawing.Point(126, 159)
        TextBox14.Name = "TextBox14"
        TextBox14.Size = New System.Drawing.Size(236, 22)
        TextBox14.TabIndex = 58
        '
        'Button4
        '
        Button4.Location = New System.Drawing.Point(287, 223)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(75, 23)
        Button4.TabIndex = 9
        Button4.Text = "Exit"
        Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Button5.Location = New System.Drawing.Point(125, 223)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(75, 23)
        Button5.TabIndex = 7
        Button5.Text = "Ok"
        Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Button6.Location = New System.Drawing.Point(206, 223)
        Button6.Name = "Button6"
        Button6.Size = New System.Drawing.Size(75, 23)
        Button6.TabIndex = 8
        Button6.Text = "Cancel"
        Button6.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox15.Location = New System.Drawing.Point(583, 160)
        TextBox15.Name = "TextBox15"
        TextBox15.Size = New System.Drawing.Size(132, 22)
        TextBox15.TabIndex = 2
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label29.Location = New System.Drawing.Point(385, 191)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(75, 20)
        Label29.TabIndex = 46
        Label29.Text = "Frequency :"
        Label29.UseCompatibleTextRendering = True
        '
        'TextBox16
        '
        TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox16.Location = New System.Drawing.Point(126, 188)
        TextBox16.Name = "TextBox16"
        TextBox16.Size = New System.Drawing.Size(236, 22)
        TextBox16.TabIndex = 1
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label31.Location = New System.Drawing.Point(385, 161)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(184, 20)
        Label31.TabIndex = 45
        Label31.Text = "OceanFreightPerCBMorTON :"
        Label31.UseCompatibleTextRendering = True
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label33.Location = New System.Drawing.Point(10, 191)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(40, 20)
        Label33.TabIndex = 48
        Label33.Text = "Dest :"
        Label33.UseCompatibleTextRendering = True
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label35.Location = New System.Drawing.Point(10, 162)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(39, 20)
        Label35.TabIndex = 47
        Label35.Text = "POL :"
        Label35.UseCompatibleTextRendering = True
        '
        'DataGridView2
        '
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.AllowUserToDeleteRows = False
        DataGridView2.AllowUserToOrderColumns = True
        DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn13, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15, DataGridViewTextBoxColumn16, DataGridViewTextBoxColumn17, DataGridViewTextBoxColumn18, DataGridViewTextBoxColumn19, DataGridViewTextBoxColumn20, DataGridViewTextBoxColumn21, DataGridViewTextBoxColumn22, DataGridViewTextBoxColumn23})
        DataGridView2.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle8
        DataGridView2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridView2.Location = New System.Drawing.Point(11, 11)
        DataGridView2.Name = "DataGridView2"
        DataGridView2.Size = New System.Drawing.Size(973, 139)
        DataGridView2.TabIndex = 44
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewTextBoxColumn13.DataPropertyName = "LCLSeaFreightID"
        DataGridViewTextBoxColumn13.HeaderText = "LCLSeaFreightID"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewTextBoxColumn14.DataPropertyName = "QuotationID"
        DataGridViewTextBoxColumn14.HeaderText = "QuotationID"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewTextBoxColumn15.DataPropertyName = "POL"
        DataGridViewTextBoxColumn15.HeaderText = "POL"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewTextBoxColumn16.DataPropertyName = "Dest"
        DataGridViewTextBoxColumn16.HeaderText = "Dest"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewTextBoxColumn17.DataPropertyName = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn17.HeaderText = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewTextBoxColumn18.DataPropertyName = "Frequency"
        DataGridViewTextBoxColumn18.HeaderText = "Frequency"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewTextBoxColumn19.DataPropertyName = "TT"
        DataGridViewTextBoxColumn19.HeaderText = "Transit Time"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewTextBoxColumn20.DataPropertyName = "Route"
        DataGridViewTextBoxColumn20.HeaderText = "Route"
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewTextBoxColumn21.DataPropertyName = "TerminalPort"
        DataGridViewTextBoxColumn21.HeaderText = "Terminal Port"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewTextBoxColumn22.DataPropertyName = "Valid"
        DataGridViewTextBoxColumn22.HeaderText = "Valid"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewTextBoxColumn23.DataPropertyName = "remarks"
        DataGridViewTextBoxColumn23.HeaderText = "Remarks"
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'GroupPanel4
        '
        Me.GroupPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.TextBox17)
        Me.GroupPanel4.Controls.Add(Me.Label36)
        Me.GroupPanel4.Controls.Add(Me.TextBox18)
        Me.GroupPanel4.Controls.Add(Me.TextBox19)
        Me.GroupPanel4.Controls.Add(Me.Label37)
        Me.GroupPanel4.Controls.Add(Me.Label38)
        Me.GroupPanel4.Controls.Add(Me.TextBox20)
        Me.GroupPanel4.Controls.Add(Me.Label39)
        Me.GroupPanel4.Controls.Add(Me.TextBox21)
        Me.GroupPanel4.Controls.Add(Me.TextBox22)
        Me.GroupPanel4.Controls.Add(Me.Button7)
        Me.GroupPanel4.Controls.Add(Me.Button8)
        Me.GroupPanel4.Controls.Add(Me.Button9)
        Me.GroupPanel4.Controls.Add(Me.TextBox23)
        Me.GroupPanel4.Controls.Add(Me.Label40)
        Me.GroupPanel4.Controls.Add(Me.TextBox24)
        Me.GroupPanel4.Controls.Add(Me.Label41)
        Me.GroupPanel4.Controls.Add(Me.Label42)
        Me.GroupPanel4.Controls.Add(Me.Label43)
        Me.GroupPanel4.Controls.Add(Me.DataGridView3)
        Me.GroupPanel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel4.Location = New System.Drawing.Point(5, 7)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(999, 280)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.TabIndex = 24
        Me.GroupPanel4.Text = "Thông tin"
        '
        'TextBox17
        '
        TextBox17.Location = New System.Drawing.Point(858, 215)
        TextBox17.Name = "TextBox17"
        TextBox17.Size = New System.Drawing.Size(132, 21)
        TextBox17.TabIndex = 67
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label36.Location = New System.Drawing.Point(738, 223)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(66, 20)
        Label36.TabIndex = 66
        Label36.Text = "Remarks :"
        Label36.UseCompatibleTextRendering = True
        '
        'TextBox18
        '
        TextBox18.Location = New System.Drawing.Point(858, 188)
        TextBox18.Name = "TextBox18"
        TextBox18.Size = New System.Drawing.Size(132, 21)
        TextBox18.TabIndex = 65
        '
        'TextBox19
        '
        TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox19.Location = New System.Drawing.Point(858, 160)
        TextBox19.Name = "TextBox19"
        TextBox19.Size = New System.Drawing.Size(132, 22)
        TextBox19.TabIndex = 62
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label37.Location = New System.Drawing.Point(738, 191)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(42, 20)
        Label37.TabIndex = 64
        Label37.Text = "Valid :"
        Label37.UseCompatibleTextRendering = True
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label38.Location = New System.Drawing.Point(738, 161)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(92, 20)
        Label38.TabIndex = 63
        Label38.Text = "Terminal Port :"
        Label38.UseCompatibleTextRendering = True
        '
        'TextBox20
        '
        TextBox20.Location = New System.Drawing.Point(583, 215)
        TextBox20.Name = "TextBox20"
        TextBox20.Size = New System.Drawing.Size(132, 21)
        TextBox20.TabIndex = 61
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label39.Location = New System.Drawing.Point(385, 223)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(86, 20)
        Label39.TabIndex = 60
        Label39.Text = "Transit Time :"
        Label39.UseCompatibleTextRendering = True
        '
        'TextBox21
        '
        TextBox21.Location = New System.Drawing.Point(583, 188)
        TextBox21.Name = "TextBox21"
        TextBox21.Size = New System.Drawing.Size(132, 21)
        TextBox21.TabIndex = 59
        '
        'TextBox22
        '
        TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox22.Location = New System.Drawing.Point(126, 159)
        TextBox22.Name = "TextBox22"
        TextBox22.Size = New System.Drawing.Size(236, 22)
        TextBox22.TabIndex = 58
        '
        'Button7
        '
        Button7.Location = New System.Drawing.Point(287, 223)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(75, 23)
        Button7.TabIndex = 9
        Button7.Text = "Exit"
        Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Button8.Location = New System.Drawing.Point(125, 223)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(75, 23)
        Button8.TabIndex = 7
        Button8.Text = "Ok"
        Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Button9.Location = New System.Drawing.Point(206, 223)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(75, 23)
        Button9.TabIndex = 8
        Button9.Text = "Cancel"
        Button9.UseVisualStyleBackColor = True
        '
        'TextBox23
        '
        TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox23.Location = New System.Drawing.Point(583, 160)
        TextBox23.Name = "TextBox23"
        TextBox23.Size = New System.Drawing.Size(132, 22)
        TextBox23.TabIndex = 2
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label40.Location = New System.Drawing.Point(385, 191)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(75, 20)
        Label40.TabIndex = 46
        Label40.Text = "Frequency :"
        Label40.UseCompatibleTextRendering = True
        '
        'TextBox24
        '
        TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox24.Location = New System.Drawing.Point(126, 188)
        TextBox24.Name = "TextBox24"
        TextBox24.Size = New System.Drawing.Size(236, 22)
        TextBox24.TabIndex = 1
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label41.Location = New System.Drawing.Point(385, 161)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(184, 20)
        Label41.TabIndex = 45
        Label41.Text = "OceanFreightPerCBMorTON :"
        Label41.UseCompatibleTextRendering = True
        '
        'Label42
        '
        Label42.AutoSize = True
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label42.Location = New System.Drawing.Point(10, 191)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(40, 20)
        Label42.TabIndex = 48
        Label42.Text = "Dest :"
        Label42.UseCompatibleTextRendering = True
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label43.Location = New System.Drawing.Point(10, 162)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(39, 20)
        Label43.TabIndex = 47
        Label43.Text = "POL :"
        Label43.UseCompatibleTextRendering = True
        '
        'DataGridView3
        '
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.AllowUserToDeleteRows = False
        DataGridView3.AllowUserToOrderColumns = True
        DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn24, DataGridViewTextBoxColumn25, DataGridViewTextBoxColumn26, DataGridViewTextBoxColumn27, DataGridViewTextBoxColumn28, DataGridViewTextBoxColumn29, DataGridViewTextBoxColumn30, DataGridViewTextBoxColumn31, DataGridViewTextBoxColumn32, DataGridViewTextBoxColumn33, DataGridViewTextBoxColumn34})
        DataGridView3.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle12
        DataGridView3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridView3.Location = New System.Drawing.Point(11, 11)
        DataGridView3.Name = "DataGridView3"
        DataGridView3.Size = New System.Drawing.Size(973, 139)
        DataGridView3.TabIndex = 44
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewTextBoxColumn24.DataPropertyName = "LCLSeaFreightID"
        DataGridViewTextBoxColumn24.HeaderText = "LCLSeaFreightID"
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewTextBoxColumn25.DataPropertyName = "QuotationID"
        DataGridViewTextBoxColumn25.HeaderText = "QuotationID"
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewTextBoxColumn26.DataPropertyName = "POL"
        DataGridViewTextBoxColumn26.HeaderText = "POL"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewTextBoxColumn27.DataPropertyName = "Dest"
        DataGridViewTextBoxColumn27.HeaderText = "Dest"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewTextBoxColumn28.DataPropertyName = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn28.HeaderText = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewTextBoxColumn29.DataPropertyName = "Frequency"
        DataGridViewTextBoxColumn29.HeaderText = "Frequency"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewTextBoxColumn30.DataPropertyName = "TT"
        DataGridViewTextBoxColumn30.HeaderText = "Transit Time"
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewTextBoxColumn31.DataPropertyName = "Route"
        DataGridViewTextBoxColumn31.HeaderText = "Route"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewTextBoxColumn32.DataPropertyName = "TerminalPort"
        DataGridViewTextBoxColumn32.HeaderText = "Terminal Port"
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewTextBoxColumn33.DataPropertyName = "Valid"
        DataGridViewTextBoxColumn33.HeaderText = "Valid"
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewTextBoxColumn34.DataPropertyName = "remarks"
        DataGridViewTextBoxColumn34.HeaderText = "Remarks"
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'GroupPanel5
        '
        Me.GroupPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.TextBox25)
        Me.GroupPanel5.Controls.Add(Me.Label44)
        Me.GroupPanel5.Controls.Add(Me.TextBox26)
        Me.GroupPanel5.Controls.Add(Me.TextBox27)
        Me.GroupPanel5.Controls.Add(Me.Label45)
        Me.GroupPanel5.Controls.Add(Me.Label46)
        Me.GroupPanel5.Controls.Add(Me.TextBox28)
        Me.GroupPanel5.Controls.Add(Me.Label47)
        Me.GroupPanel5.Controls.Add(Me.TextBox29)
        Me.GroupPanel5.Controls.Add(Me.TextBox30)
        Me.GroupPanel5.Controls.Add(Me.Button10)
        Me.GroupPanel5.Controls.Add(Me.Button11)
        Me.GroupPanel5.Controls.Add(Me.Button12)
        Me.GroupPanel5.Controls.Add(Me.TextBox31)
        Me.GroupPanel5.Controls.Add(Me.Label48)
        Me.GroupPanel5.Controls.Add(Me.TextBox32)
        Me.GroupPanel5.Controls.Add(Me.Label49)
        Me.GroupPanel5.Controls.Add(Me.Label50)
        Me.GroupPanel5.Controls.Add(Me.Label51)
        Me.GroupPanel5.Controls.Add(Me.DataGridView4)
        Me.GroupPanel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel5.Location = New System.Drawing.Point(6, 6)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(999, 280)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.TabIndex = 44
        Me.GroupPanel5.Text = "Thông tin"
        '
        'TextBox25
        '
        TextBox25.Location = New System.Drawing.Point(858, 215)
        TextBox25.Name = "TextBox25"
        TextBox25.Size = New System.Drawing.Size(132, 21)
        TextBox25.TabIndex = 67
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label44.Location = New System.Drawing.Point(738, 223)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(66, 20)
        Label44.TabIndex = 66
        Label44.Text = "Remarks :"
        Label44.UseCompatibleTextRendering = True
        '
        'TextBox26
        '
        TextBox26.Location = New System.Drawing.Point(858, 188)
        TextBox26.Name = "TextBox26"
        TextBox26.Size = New System.Drawing.Size(132, 21)
        TextBox26.TabIndex = 65
        '
        'TextBox27
        '
        TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox27.Location = New System.Drawing.Point(858, 160)
        TextBox27.Name = "TextBox27"
        TextBox27.Size = New System.Drawing.Size(132, 22)
        TextBox27.TabIndex = 62
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label45.Location = New System.Drawing.Point(738, 191)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(42, 20)
        Label45.TabIndex = 64
        Label45.Text = "Valid :"
        Label45.UseCompatibleTextRendering = True
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label46.Location = New System.Drawing.Point(738, 161)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(92, 20)
        Label46.TabIndex = 63
        Label46.Text = "Terminal Port :"
        Label46.UseCompatibleTextRendering = True
        '
        'TextBox28
        '
        TextBox28.Location = New System.Drawing.Point(583, 215)
        TextBox28.Name = "TextBox28"
        TextBox28.Size = New System.Drawing.Size(132, 21)
        TextBox28.TabIndex = 61
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label47.Location = New System.Drawing.Point(385, 223)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(86, 20)
        Label47.TabIndex = 60
        Label47.Text = "Transit Time :"
        Label47.UseCompatibleTextRendering = True
        '
        'TextBox29
        '
        TextBox29.Location = New System.Drawing.Point(583, 188)
        TextBox29.Name = "TextBox29"
        TextBox29.Size = New System.Drawing.Size(132, 21)
        TextBox29.TabIndex = 59
        '
        'TextBox30
        '
        TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox30.Location = New System.Drawing.Point(126, 159)
        TextBox30.Name = "TextBox30"
        TextBox30.Size = New System.Drawing.Size(236, 22)
        TextBox30.TabIndex = 58
        '
        'Button10
        '
        Button10.Location = New System.Drawing.Point(287, 223)
        Button10.Name = "Button10"
        Button10.Size = New System.Drawing.Size(75, 23)
        Button10.TabIndex = 9
        Button10.Text = "Exit"
        Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Button11.Location = New System.Drawing.Point(125, 223)
        Button11.Name = "Button11"
        Button11.Size = New System.Drawing.Size(75, 23)
        Button11.TabIndex = 7
        Button11.Text = "Ok"
        Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Button12.Location = New System.Drawing.Point(206, 223)
        Button12.Name = "Button12"
        Button12.Size = New System.Drawing.Size(75, 23)
        Button12.TabIndex = 8
        Button12.Text = "Cancel"
        Button12.UseVisualStyleBackColor = True
        '
        'TextBox31
        '
        TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox31.Location = New System.Drawing.Point(583, 160)
        TextBox31.Name = "TextBox31"
        TextBox31.Size = New System.Drawing.Size(132, 22)
        TextBox31.TabIndex = 2
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label48.Location = New System.Drawing.Point(385, 191)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(75, 20)
        Label48.TabIndex = 46
        Label48.Text = "Frequency :"
        Label48.UseCompatibleTextRendering = True
        '
        'TextBox32
        '
        TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox32.Location = New System.Drawing.Point(126, 188)
        TextBox32.Name = "TextBox32"
        TextBox32.Size = New System.Drawing.Size(236, 22)
        TextBox32.TabIndex = 1
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label49.Location = New System.Drawing.Point(385, 161)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(184, 20)
        Label49.TabIndex = 45
        Label49.Text = "OceanFreightPerCBMorTON :"
        Label49.UseCompatibleTextRendering = True
        '
        'Label50
        '
        Label50.AutoSize = True
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label50.Location = New System.Drawing.Point(10, 191)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(40, 20)
        Label50.TabIndex = 48
        Label50.Text = "Dest :"
        Label50.UseCompatibleTextRendering = True
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label51.Location = New System.Drawing.Point(10, 162)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(39, 20)
        Label51.TabIndex = 47
        Label51.Text = "POL :"
        Label51.UseCompatibleTextRendering = True
        '
        'DataGridView4
        '
        DataGridView4.AllowUserToAddRows = False
        DataGridView4.AllowUserToDeleteRows = False
        DataGridView4.AllowUserToOrderColumns = True
        DataGridView4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn35, DataGridViewTextBoxColumn36, DataGridViewTextBoxColumn37, DataGridViewTextBoxColumn38, DataGridViewTextBoxColumn39, DataGridViewTextBoxColumn40, DataGridViewTextBoxColumn41, DataGridViewTextBoxColumn42, DataGridViewTextBoxColumn43, DataGridViewTextBoxColumn44, DataGridViewTextBoxColumn45})
        DataGridView4.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle24
        DataGridView4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridView4.Location = New System.Drawing.Point(11, 11)
        DataGridView4.Name = "DataGridView4"
        DataGridView4.Size = New System.Drawing.Size(973, 139)
        DataGridView4.TabIndex = 44
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewTextBoxColumn35.DataPropertyName = "LCLSeaFreightID"
        DataGridViewTextBoxColumn35.HeaderText = "LCLSeaFreightID"
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewTextBoxColumn36.DataPropertyName = "QuotationID"
        DataGridViewTextBoxColumn36.HeaderText = "QuotationID"
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewTextBoxColumn37.DataPropertyName = "POL"
        DataGridViewTextBoxColumn37.HeaderText = "POL"
        DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewTextBoxColumn38.DataPropertyName = "Dest"
        DataGridViewTextBoxColumn38.HeaderText = "Dest"
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewTextBoxColumn39.DataPropertyName = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn39.HeaderText = "OceanFreightPerCBMorTON"
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewTextBoxColumn40.DataPropertyName = "Frequency"
        DataGridViewTextBoxColumn40.HeaderText = "Frequency"
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewTextBoxColumn41.DataPropertyName = "TT"
        DataGridViewTextBoxColumn41.HeaderText = "Transit Time"
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewTextBoxColumn42.DataPropertyName = "Route"
        DataGridViewTextBoxColumn42.HeaderText = "Route"
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewTextBoxColumn43.DataPropertyName = "TerminalPort"
        DataGridViewTextBoxColumn43.HeaderText = "Terminal Port"
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewTextBoxColumn44.DataPropertyName = "Valid"
        DataGridViewTextBoxColumn44.HeaderText = "Valid"
        DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewTextBoxColumn45.DataPropertyName = "remarks"
        DataGridViewTextBoxColumn45.HeaderText = "Remarks"
        DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'frmDALNOREL_Quotation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 566)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.tabUpdate)
        Me.Controls.Add(Me.dgdNhanvien)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDALNOREL_Quotation"
        Me.Text = "DALNOREL_Quotation"
        CType(Me.tabUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUpdate.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dgdCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdNhanvien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel5.PerformLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

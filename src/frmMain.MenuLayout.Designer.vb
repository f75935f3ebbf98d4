Partial Friend Class frmMain
    Inherits DevComponents.DotNetBar.Office2007Form
#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim mnuHelpHelp As System.Windows.Forms.ToolStripMenuItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuSystem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSystemLogin = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteModifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlarmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSystemExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInput = New System.Windows.Forms.ToolStripMenuItem
        Me.frmAdmin = New System.Windows.Forms.ToolStripMenuItem
        Me.DebitCreditStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.reportsoluongkhach = New System.Windows.Forms.ToolStripMenuItem
        Me.LợiNhuậnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.frmService = New System.Windows.Forms.ToolStripMenuItem
        Me.InputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.frmContract = New System.Windows.Forms.ToolStripMenuItem
        Me.ChargeDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShipmentFollowDOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.frmApplyItemsToSuppliers = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCongvan = New System.Windows.Forms.ToolStripMenuItem
        Me.ThêmCôngVănToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThêmKháchVàoCôngVănToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuList = New System.Windows.Forms.ToolStripMenuItem
        Me.frmClient = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuListTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCarrier = New System.Windows.Forms.ToolStripMenuItem
        Me.NationalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CơQuanPhátHànhThịThựcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MụcĐíchNhậpCảnhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPayment = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuOther = New System.Windows.Forms.ToolStripMenuItem
        Me.TaxInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.PhiếuThuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhiếuChiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTool = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolPermission = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolPermissionForm = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolPermissionData = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuToolPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMonitorUserOnline = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUserList = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCurrency = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOption = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuRegLicense = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifyTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuery = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMoreAdvanceSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.QContainerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportOrientation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportOrientationPortrait = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportOrientationLandscape = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReportMargins = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGridFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolTripMenuLogin = New System.Windows.Forms.ToolStripButton
        Me.ToolTripMenuExit = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripmenuHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.ListThongbao = New System.Windows.Forms.RichTextBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        mnuHelpHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenu1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuHelpHelp
        '
        mnuHelpHelp.ForeColor = System.Drawing.Color.Blue
        mnuHelpHelp.Image = CType(resources.GetObject("mnuHelpHelp.Image"), System.Drawing.Image)
        mnuHelpHelp.Name = "mnuHelpHelp"
        mnuHelpHelp.Size = New System.Drawing.Size(127, 26)
        mnuHelpHelp.Text = "&How Do I"
        AddHandler mnuHelpHelp.Click, AddressOf Me.mnuHelpHelp_Click
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainMenu1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystem, Me.mnuInput, Me.mnuList, Me.mnuPayment, Me.mnuTool, Me.mnuQuery, Me.mnuReport, Me.mnuHelp})
        Me.MainMenu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu1.Size = New System.Drawing.Size(667, 28)
        Me.MainMenu1.TabIndex = 3
        '
        'mnuSystem
        '
        Me.mnuSystem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystemLogin, Me.ToolStripSeparator16, Me.DeleteModifyToolStripMenuItem, Me.ShowToolStripMenuItem, Me.AlarmToolStripMenuItem, Me.ToolStripSeparator17, Me.mnuSystemExit})
        Me.mnuSystem.ForeColor = System.Drawing.Color.Blue
        Me.mnuSystem.Image = CType(resources.GetObject("mnuSystem.Image"), System.Drawing.Image)
        Me.mnuSystem.Name = "mnuSystem"
        Me.mnuSystem.Size = New System.Drawing.Size(77, 24)
        Me.mnuSystem.Text = "System"
        Me.mnuSystem.ToolTipText = "System"
        '
        'mnuSystemLogin
        '
        Me.mnuSystemLogin.ForeColor = System.Drawing.Color.Blue
        Me.mnuSystemLogin.Image = CType(resources.GetObject("mnuSystemLogin.Image"), System.Drawing.Image)
        Me.mnuSystemLogin.Name = "mnuSystemLogin"
        Me.mnuSystemLogin.Size = New System.Drawing.Size(194, 26)
        Me.mnuSystemLogin.Text = "&Login"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(191, 6)
        '
        'DeleteModifyToolStripMenuItem
        '
        Me.DeleteModifyToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.DeleteModifyToolStripMenuItem.Name = "DeleteModifyToolStripMenuItem"
        Me.DeleteModifyToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.DeleteModifyToolStripMenuItem.Text = "Unlock"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Checked = True
        Me.ShowToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.ShowToolStripMenuItem.Text = "Show List (thông báo)"
        '
        'AlarmToolStripMenuItem
        '
        Me.AlarmToolStripMenuItem.Checked = True
        Me.AlarmToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AlarmToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.AlarmToolStripMenuItem.Name = "AlarmToolStripMenuItem"
        Me.AlarmToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.AlarmToolStripMenuItem.Text = "Alarm"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(191, 6)
        '
        'mnuSystemExit
        '
        Me.mnuSystemExit.ForeColor = System.Drawing.Color.Blue
        Me.mnuSystemExit.Image = CType(resources.GetObject("mnuSystemExit.Image"), System.Drawing.Image)
        Me.mnuSystemExit.Name = "mnuSystemExit"
        Me.mnuSystemExit.Size = New System.Drawing.Size(194, 26)
        Me.mnuSystemExit.Text = "E&xit"
        '
        'mnuInput
        '
        Me.mnuInput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.frmAdmin, Me.frmService, Me.ToolStripSeparator6, Me.frmContract, Me.frmApplyItemsToSuppliers, Me.smnuCongvan})
        Me.mnuInput.ForeColor = System.Drawing.Color.Blue
        Me.mnuInput.Image = CType(resources.GetObject("mnuInput.Image"), System.Drawing.Image)
        Me.mnuInput.Name = "mnuInput"
        Me.mnuInput.Size = New System.Drawing.Size(96, 24)
        Me.mnuInput.Text = "&Processing"
        Me.mnuInput.ToolTipText = "Edit"
        '
        'frmAdmin
        '
        Me.frmAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebitCreditStatementToolStripMenuItem, Me.reportsoluongkhach, Me.LợiNhuậnToolStripMenuItem})
        Me.frmAdmin.ForeColor = System.Drawing.Color.Blue
        Me.frmAdmin.Image = CType(resources.GetObject("frmAdmin.Image"), System.Drawing.Image)
        Me.frmAdmin.Name = "frmAdmin"
        Me.frmAdmin.Size = New System.Drawing.Size(206, 26)
        Me.frmAdmin.Text = "Report"
        '
        'DebitCreditStatementToolStripMenuItem
        '
        Me.DebitCreditStatementToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.DebitCreditStatementToolStripMenuItem.Name = "DebitCreditStatementToolStripMenuItem"
        Me.DebitCreditStatementToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.DebitCreditStatementToolStripMenuItem.Text = "Debit/Credit Statement "
        '
        'reportsoluongkhach
        '
        Me.reportsoluongkhach.ForeColor = System.Drawing.Color.Blue
        Me.reportsoluongkhach.Name = "reportsoluongkhach"
        Me.reportsoluongkhach.Size = New System.Drawing.Size(199, 22)
        Me.reportsoluongkhach.Text = "Số lượng khách (Visa)"
        Me.reportsoluongkhach.Visible = True
        '
        'LợiNhuậnToolStripMenuItem
        '
        Me.LợiNhuậnToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.LợiNhuậnToolStripMenuItem.Name = "LợiNhuậnToolStripMenuItem"
        Me.LợiNhuậnToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.LợiNhuậnToolStripMenuItem.Text = "Lợi nhuận"
        '
        'frmService
        '
        Me.frmService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputToolStripMenuItem, Me.SearchToolStripMenuItem})
        Me.frmService.ForeColor = System.Drawing.Color.Blue
        Me.frmService.Image = CType(resources.GetObject("frmService.Image"), System.Drawing.Image)
        Me.frmService.Name = "frmService"
        Me.frmService.Size = New System.Drawing.Size(206, 26)
        Me.frmService.Text = "Service"
        '
        'InputToolStripMenuItem
        '
        Me.InputToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.InputToolStripMenuItem.Name = "InputToolStripMenuItem"
        Me.InputToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.InputToolStripMenuItem.Text = "Services Client"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.SearchToolStripMenuItem.Text = "Search "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(203, 6)
        '
        'frmContract
        '
        Me.frmContract.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChargeDetailsToolStripMenuItem, Me.ShipmentFollowDOToolStripMenuItem})
        Me.frmContract.ForeColor = System.Drawing.Color.Blue
        Me.frmContract.Image = CType(resources.GetObject("frmContract.Image"), System.Drawing.Image)
        Me.frmContract.Name = "frmContract"
        Me.frmContract.Size = New System.Drawing.Size(206, 26)
        Me.frmContract.Text = "Contract"
        '
        'ChargeDetailsToolStripMenuItem
        '
        Me.ChargeDetailsToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ChargeDetailsToolStripMenuItem.Name = "ChargeDetailsToolStripMenuItem"
        Me.ChargeDetailsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ChargeDetailsToolStripMenuItem.Text = "New Contract"
        '
        'ShipmentFollowDOToolStripMenuItem
        '
        Me.ShipmentFollowDOToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ShipmentFollowDOToolStripMenuItem.Name = "ShipmentFollowDOToolStripMenuItem"
        Me.ShipmentFollowDOToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ShipmentFollowDOToolStripMenuItem.Text = "Apply Items to Contract"
        '
        'frmApplyItemsToSuppliers
        '
        Me.frmApplyItemsToSuppliers.ForeColor = System.Drawing.Color.Blue
        Me.frmApplyItemsToSuppliers.Image = CType(resources.GetObject("frmApplyItemsToSuppliers.Image"), System.Drawing.Image)
        Me.frmApplyItemsToSuppliers.Name = "frmApplyItemsToSuppliers"
        Me.frmApplyItemsToSuppliers.Size = New System.Drawing.Size(206, 26)
        Me.frmApplyItemsToSuppliers.Text = "Apply Items to Suppliers"
        '
        'smnuCongvan
        '
        Me.smnuCongvan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThêmCôngVănToolStripMenuItem, Me.ThêmKháchVàoCôngVănToolStripMenuItem, Me.TJToolStripMenuItem})
        Me.smnuCongvan.ForeColor = System.Drawing.Color.Blue
        Me.smnuCongvan.Name = "smnuCongvan"
        Me.smnuCongvan.Size = New System.Drawing.Size(206, 26)
        Me.smnuCongvan.Text = "Công văn"
        '
        'ThêmCôngVănToolStripMenuItem
        '
        Me.ThêmCôngVănToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ThêmCôngVănToolStripMenuItem.Name = "ThêmCôngVănToolStripMenuItem"
        Me.ThêmCôngVănToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ThêmCôngVănToolStripMenuItem.Text = "Thêm Công văn"
        '
        'ThêmKháchVàoCôngVănToolStripMenuItem
        '
        Me.ThêmKháchVàoCôngVănToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ThêmKháchVàoCôngVănToolStripMenuItem.Name = "ThêmKháchVàoCôngVănToolStripMenuItem"
        Me.ThêmKháchVàoCôngVănToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ThêmKháchVàoCôngVănToolStripMenuItem.Text = "Thêm khách vào Công văn"
        '
        'TJToolStripMenuItem
        '
        Me.TJToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.TJToolStripMenuItem.Name = "TJToolStripMenuItem"
        Me.TJToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.TJToolStripMenuItem.Text = "Thống kê"
        '
        'mnuList
        '
        Me.mnuList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.frmClient, Me.mnuListTerminal, Me.smnuCarrier, Me.NationalToolStripMenuItem, Me.CơQuanPhátHànhThịThựcToolStripMenuItem, Me.MụcĐíchNhậpCảnhToolStripMenuItem})
        Me.mnuList.ForeColor = System.Drawing.Color.Blue
        Me.mnuList.Image = CType(resources.GetObject("mnuList.Image"), System.Drawing.Image)
        Me.mnuList.Name = "mnuList"
        Me.mnuList.Size = New System.Drawing.Size(57, 24)
        Me.mnuList.Text = "&List"
        Me.mnuList.ToolTipText = "Items"
        '
        'frmClient
        '
        Me.frmClient.ForeColor = System.Drawing.Color.Blue
        Me.frmClient.Image = CType(resources.GetObject("frmClient.Image"), System.Drawing.Image)
        Me.frmClient.Name = "frmClient"
        Me.frmClient.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.frmClient.Size = New System.Drawing.Size(224, 26)
        Me.frmClient.Text = "Client"
        '
        'mnuListTerminal
        '
        Me.mnuListTerminal.ForeColor = System.Drawing.Color.Blue
        Me.mnuListTerminal.Image = CType(resources.GetObject("mnuListTerminal.Image"), System.Drawing.Image)
        Me.mnuListTerminal.Name = "mnuListTerminal"
        Me.mnuListTerminal.Size = New System.Drawing.Size(224, 26)
        Me.mnuListTerminal.Text = "Items"
        '
        'smnuCarrier
        '
        Me.smnuCarrier.ForeColor = System.Drawing.Color.Blue
        Me.smnuCarrier.Image = CType(resources.GetObject("smnuCarrier.Image"), System.Drawing.Image)
        Me.smnuCarrier.Name = "smnuCarrier"
        Me.smnuCarrier.Size = New System.Drawing.Size(224, 26)
        Me.smnuCarrier.Text = "Service"
        '
        'NationalToolStripMenuItem
        '
        Me.NationalToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.NationalToolStripMenuItem.Name = "NationalToolStripMenuItem"
        Me.NationalToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.NationalToolStripMenuItem.Text = "National (Quốc tịch)"
        '
        'CơQuanPhátHànhThịThựcToolStripMenuItem
        '
        Me.CơQuanPhátHànhThịThựcToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.CơQuanPhátHànhThịThựcToolStripMenuItem.Name = "CơQuanPhátHànhThịThựcToolStripMenuItem"
        Me.CơQuanPhátHànhThịThựcToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.CơQuanPhátHànhThịThựcToolStripMenuItem.Text = "Cơ quan phát hành thị thực"
        '
        'MụcĐíchNhậpCảnhToolStripMenuItem
        '
        Me.MụcĐíchNhậpCảnhToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.MụcĐíchNhậpCảnhToolStripMenuItem.Name = "MụcĐíchNhậpCảnhToolStripMenuItem"
        Me.MụcĐíchNhậpCảnhToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.MụcĐíchNhậpCảnhToolStripMenuItem.Text = "Mục đích nhập cảnh"
        '
        'mnuPayment
        '
        Me.mnuPayment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuOther})
        Me.mnuPayment.ForeColor = System.Drawing.Color.Blue
        Me.mnuPayment.Image = CType(resources.GetObject("mnuPayment.Image"), System.Drawing.Image)
        Me.mnuPayment.Name = "mnuPayment"
        Me.mnuPayment.Size = New System.Drawing.Size(86, 24)
        Me.mnuPayment.Text = "Payment"
        Me.mnuPayment.Visible = True
        '
        'smnuOther
        '
        Me.smnuOther.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaxInvoiceToolStripMenuItem, Me.ToolStripSeparator8, Me.PhiếuThuToolStripMenuItem, Me.PhiếuChiToolStripMenuItem, Me.ToolStripSeparator7, Me.ToToolStripMenuItem})
        Me.smnuOther.ForeColor = System.Drawing.Color.Blue
        Me.smnuOther.Image = CType(resources.GetObject("smnuOther.Image"), System.Drawing.Image)
        Me.smnuOther.Name = "smnuOther"
        Me.smnuOther.Size = New System.Drawing.Size(140, 26)
        Me.smnuOther.Text = "Accounting"
        '
        'TaxInvoiceToolStripMenuItem
        '
        Me.TaxInvoiceToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.TaxInvoiceToolStripMenuItem.Name = "TaxInvoiceToolStripMenuItem"
        Me.TaxInvoiceToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.TaxInvoiceToolStripMenuItem.Text = "Tax Invoice"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(229, 6)
        '
        'PhiếuThuToolStripMenuItem
        '
        Me.PhiếuThuToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PhiếuThuToolStripMenuItem.Name = "PhiếuThuToolStripMenuItem"
        Me.PhiếuThuToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.PhiếuThuToolStripMenuItem.Text = "Phiếu thu"
        '
        'PhiếuChiToolStripMenuItem
        '
        Me.PhiếuChiToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PhiếuChiToolStripMenuItem.Name = "PhiếuChiToolStripMenuItem"
        Me.PhiếuChiToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.PhiếuChiToolStripMenuItem.Text = "Phiếu chi (Payment Approval)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(229, 6)
        '
        'ToToolStripMenuItem
        '
        Me.ToToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ToToolStripMenuItem.Name = "ToToolStripMenuItem"
        Me.ToToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ToToolStripMenuItem.Text = "Tổng hợp thu chi"
        '
        'mnuTool
        '
        Me.mnuTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolPermission, Me.ToolStripSeparator14, Me.mnuToolPassword, Me.mnuMonitorUserOnline, Me.ToolStripSeparator15, Me.mnuUserList, Me.OptionToolStripMenuItem})
        Me.mnuTool.ForeColor = System.Drawing.Color.Blue
        Me.mnuTool.Image = CType(resources.GetObject("mnuTool.Image"), System.Drawing.Image)
        Me.mnuTool.Name = "mnuTool"
        Me.mnuTool.Size = New System.Drawing.Size(68, 24)
        Me.mnuTool.Text = "&Tools"
        Me.mnuTool.ToolTipText = "Tools"
        '
        'mnuToolPermission
        '
        Me.mnuToolPermission.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolPermissionForm, Me.mnuToolPermissionData})
        Me.mnuToolPermission.ForeColor = System.Drawing.Color.Blue
        Me.mnuToolPermission.Image = CType(resources.GetObject("mnuToolPermission.Image"), System.Drawing.Image)
        Me.mnuToolPermission.Name = "mnuToolPermission"
        Me.mnuToolPermission.Size = New System.Drawing.Size(193, 26)
        Me.mnuToolPermission.Text = "&Permission"
        '
        'mnuToolPermissionForm
        '
        Me.mnuToolPermissionForm.ForeColor = System.Drawing.Color.Blue
        Me.mnuToolPermissionForm.Image = CType(resources.GetObject("mnuToolPermissionForm.Image"), System.Drawing.Image)
        Me.mnuToolPermissionForm.Name = "mnuToolPermissionForm"
        Me.mnuToolPermissionForm.Size = New System.Drawing.Size(141, 26)
        Me.mnuToolPermissionForm.Text = "&Forms"
        '
        'mnuToolPermissionData
        '
        Me.mnuToolPermissionData.ForeColor = System.Drawing.Color.Blue
        Me.mnuToolPermissionData.Image = CType(resources.GetObject("mnuToolPermissionData.Image"), System.Drawing.Image)
        Me.mnuToolPermissionData.Name = "mnuToolPermissionData"
        Me.mnuToolPermissionData.Size = New System.Drawing.Size(141, 26)
        Me.mnuToolPermissionData.Text = "Department"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(190, 6)
        '
        'mnuToolPassword
        '
        Me.mnuToolPassword.ForeColor = System.Drawing.Color.Blue
        Me.mnuToolPassword.Image = CType(resources.GetObject("mnuToolPassword.Image"), System.Drawing.Image)
        Me.mnuToolPassword.Name = "mnuToolPassword"
        Me.mnuToolPassword.Size = New System.Drawing.Size(193, 26)
        Me.mnuToolPassword.Text = "P&assword"
        '
        'mnuMonitorUserOnline
        '
        Me.mnuMonitorUserOnline.ForeColor = System.Drawing.Color.Blue
        Me.mnuMonitorUserOnline.Image = CType(resources.GetObject("mnuMonitorUserOnline.Image"), System.Drawing.Image)
        Me.mnuMonitorUserOnline.Name = "mnuMonitorUserOnline"
        Me.mnuMonitorUserOnline.Size = New System.Drawing.Size(193, 26)
        Me.mnuMonitorUserOnline.Text = "Monitor (User Online)"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(190, 6)
        '
        'mnuUserList
        '
        Me.mnuUserList.ForeColor = System.Drawing.Color.Blue
        Me.mnuUserList.Image = CType(resources.GetObject("mnuUserList.Image"), System.Drawing.Image)
        Me.mnuUserList.Name = "mnuUserList"
        Me.mnuUserList.Size = New System.Drawing.Size(193, 26)
        Me.mnuUserList.Text = "User List"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCurrency, Me.mnuOption, Me.smnuRegLicense, Me.ModifyTableToolStripMenuItem, Me.ImportToolStripMenuItem})
        Me.OptionToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'mnuCurrency
        '
        Me.mnuCurrency.ForeColor = System.Drawing.Color.Blue
        Me.mnuCurrency.Name = "mnuCurrency"
        Me.mnuCurrency.Size = New System.Drawing.Size(144, 22)
        Me.mnuCurrency.Text = "Currency"
        '
        'mnuOption
        '
        Me.mnuOption.ForeColor = System.Drawing.Color.Blue
        Me.mnuOption.Name = "mnuOption"
        Me.mnuOption.Size = New System.Drawing.Size(144, 22)
        Me.mnuOption.Text = "Paramater "
        '
        'smnuRegLicense
        '
        Me.smnuRegLicense.ForeColor = System.Drawing.Color.Blue
        Me.smnuRegLicense.Name = "smnuRegLicense"
        Me.smnuRegLicense.Size = New System.Drawing.Size(144, 22)
        Me.smnuRegLicense.Text = "Reg. License"
        '
        'ModifyTableToolStripMenuItem
        '
        Me.ModifyTableToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ModifyTableToolStripMenuItem.Name = "ModifyTableToolStripMenuItem"
        Me.ModifyTableToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ModifyTableToolStripMenuItem.Text = "Modify Table"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'mnuQuery
        '
        Me.mnuQuery.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMoreAdvanceSearch, Me.QContainerToolStripMenuItem})
        Me.mnuQuery.ForeColor = System.Drawing.Color.Blue
        Me.mnuQuery.Image = CType(resources.GetObject("mnuQuery.Image"), System.Drawing.Image)
        Me.mnuQuery.Name = "mnuQuery"
        Me.mnuQuery.Size = New System.Drawing.Size(71, 24)
        Me.mnuQuery.Text = "&Query"
        Me.mnuQuery.ToolTipText = "Questions"
        '
        'mnuMoreAdvanceSearch
        '
        Me.mnuMoreAdvanceSearch.ForeColor = System.Drawing.Color.Blue
        Me.mnuMoreAdvanceSearch.Image = CType(resources.GetObject("mnuMoreAdvanceSearch.Image"), System.Drawing.Image)
        Me.mnuMoreAdvanceSearch.Name = "mnuMoreAdvanceSearch"
        Me.mnuMoreAdvanceSearch.Size = New System.Drawing.Size(193, 26)
        Me.mnuMoreAdvanceSearch.Text = "More Advance Search"
        '
        'QContainerToolStripMenuItem
        '
        Me.QContainerToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.QContainerToolStripMenuItem.Name = "QContainerToolStripMenuItem"
        Me.QContainerToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.QContainerToolStripMenuItem.Text = "Q. Container"
        Me.QContainerToolStripMenuItem.Visible = True
        '
        'mnuReport
        '
        Me.mnuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportOrientation, Me.mnuGridFormat})
        Me.mnuReport.ForeColor = System.Drawing.Color.Blue
        Me.mnuReport.Image = CType(resources.GetObject("mnuReport.Image"), System.Drawing.Image)
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Size = New System.Drawing.Size(77, 24)
        Me.mnuReport.Text = "&Format"
        Me.mnuReport.ToolTipText = "Reports"
        '
        'mnuReportOrientation
        '
        Me.mnuReportOrientation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportOrientationPortrait, Me.mnuReportOrientationLandscape, Me.mnuReportMargins})
        Me.mnuReportOrientation.ForeColor = System.Drawing.Color.Blue
        Me.mnuReportOrientation.Image = CType(resources.GetObject("mnuReportOrientation.Image"), System.Drawing.Image)
        Me.mnuReportOrientation.Name = "mnuReportOrientation"
        Me.mnuReportOrientation.Size = New System.Drawing.Size(145, 26)
        Me.mnuReportOrientation.Text = "&Page Format"
        '
        'mnuReportOrientationPortrait
        '
        Me.mnuReportOrientationPortrait.Checked = True
        Me.mnuReportOrientationPortrait.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuReportOrientationPortrait.ForeColor = System.Drawing.Color.Blue
        Me.mnuReportOrientationPortrait.Name = "mnuReportOrientationPortrait"
        Me.mnuReportOrientationPortrait.Size = New System.Drawing.Size(130, 22)
        Me.mnuReportOrientationPortrait.Text = "Por&trait"
        '
        'mnuReportOrientationLandscape
        '
        Me.mnuReportOrientationLandscape.ForeColor = System.Drawing.Color.Blue
        Me.mnuReportOrientationLandscape.Name = "mnuReportOrientationLandscape"
        Me.mnuReportOrientationLandscape.Size = New System.Drawing.Size(130, 22)
        Me.mnuReportOrientationLandscape.Text = "Land&scape"
        '
        'mnuReportMargins
        '
        Me.mnuReportMargins.ForeColor = System.Drawing.Color.Blue
        Me.mnuReportMargins.Name = "mnuReportMargins"
        Me.mnuReportMargins.Size = New System.Drawing.Size(130, 22)
        Me.mnuReportMargins.Text = "Margins"
        '
        'mnuGridFormat
        '
        Me.mnuGridFormat.ForeColor = System.Drawing.Color.Blue
        Me.mnuGridFormat.Name = "mnuGridFormat"
        Me.mnuGridFormat.Size = New System.Drawing.Size(145, 26)
        Me.mnuGridFormat.Text = "Grid Format"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout, mnuHelpHelp})
        Me.mnuHelp.ForeColor = System.Drawing.Color.Blue
        Me.mnuHelp.Image = CType(resources.GetObject("mnuHelp.Image"), System.Drawing.Image)
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(64, 24)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.ForeColor = System.Drawing.Color.Blue
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(127, 26)
        Me.mnuHelpAbout.Text = "&About"
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(715, 385)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowDrop = True
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolTripMenuLogin, Me.ToolTripMenuExit, Me.toolStripSeparator, Me.ToolStripmenuHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(667, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolTripMenuLogin
        '
        Me.ToolTripMenuLogin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolTripMenuLogin.Image = CType(resources.GetObject("ToolTripMenuLogin.Image"), System.Drawing.Image)
        Me.ToolTripMenuLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolTripMenuLogin.Name = "ToolTripMenuLogin"
        Me.ToolTripMenuLogin.Size = New System.Drawing.Size(23, 22)
        Me.ToolTripMenuLogin.Text = "Đăng nhập hệ thống"
        Me.ToolTripMenuLogin.ToolTipText = "Đăng nhập vào hệ thống"
        '
        'ToolTripMenuExit
        '
        Me.ToolTripMenuExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolTripMenuExit.Image = CType(resources.GetObject("ToolTripMenuExit.Image"), System.Drawing.Image)
        Me.ToolTripMenuExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolTripMenuExit.Name = "ToolTripMenuExit"
        Me.ToolTripMenuExit.Size = New System.Drawing.Size(23, 22)
        Me.ToolTripMenuExit.Text = "Thoát"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripmenuHelp
        '
        Me.ToolStripmenuHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripmenuHelp.Image = CType(resources.GetObject("ToolStripmenuHelp.Image"), System.Drawing.Image)
        Me.ToolStripmenuHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripmenuHelp.Name = "ToolStripmenuHelp"
        Me.ToolStripmenuHelp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripmenuHelp.Text = "He&lp"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ToolStripContainer1.ContentPanel.BackgroundImage = CType(resources.GetObject("ToolStripContainer1.ContentPanel.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripContainer1.ContentPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ListThongbao)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(667, 381)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 28)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(667, 406)
        Me.ToolStripContainer1.TabIndex = 5
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'ListThongbao
        '
        Me.ListThongbao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListThongbao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListThongbao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListThongbao.ForeColor = System.Drawing.Color.DarkCyan
        Me.ListThongbao.Location = New System.Drawing.Point(0, 3)
        Me.ListThongbao.Name = "ListThongbao"
        Me.ListThongbao.Size = New System.Drawing.Size(667, 378)
        Me.ListThongbao.TabIndex = 0
        Me.ListThongbao.Text = ""
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "D:\dulieu\DemoApp\DemoApp\DemoApp\DemoApp\bin\Debug\Huong dan su dung DemoApp.chm"
        '
        'Timer1
        '
        Me.Timer1.Interval = 900000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(667, 434)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 30)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        Me.InitializeMenuItems()
    End Sub
#End Region
End Class

Partial Class frmICM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmICM))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayAddress = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayTel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayFax = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayATTN = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuDisplayApprove = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUserId = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUpdateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdFind = New System.Windows.Forms.Button
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.dgdCustomer = New System.Windows.Forms.DataGridView
        Me.icmid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customer_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.icmno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.salename = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateicm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TaxCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tilecom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotaikhoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phuphicourier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EnglishName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.A2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraUpdate = New System.Windows.Forms.TabControl
        Me.fra = New System.Windows.Forms.TabPage
        Me.txtdateICM = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtICMNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txta5 = New System.Windows.Forms.TextBox
        Me.txta4 = New System.Windows.Forms.TextBox
        Me.txta3 = New System.Windows.Forms.TextBox
        Me.txta2 = New System.Windows.Forms.TextBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.lblChargeCode = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.txta33 = New System.Windows.Forms.TextBox
        Me.txta32 = New System.Windows.Forms.TextBox
        Me.txta31 = New System.Windows.Forms.TextBox
        Me.txta30 = New System.Windows.Forms.TextBox
        Me.txta29 = New System.Windows.Forms.TextBox
        Me.txta28 = New System.Windows.Forms.TextBox
        Me.txta27 = New System.Windows.Forms.TextBox
        Me.txta26 = New System.Windows.Forms.TextBox
        Me.txta25 = New System.Windows.Forms.TextBox
        Me.txta24 = New System.Windows.Forms.TextBox
        Me.txta23 = New System.Windows.Forms.TextBox
        Me.txta21 = New System.Windows.Forms.TextBox
        Me.txta20 = New System.Windows.Forms.TextBox
        Me.txta19 = New System.Windows.Forms.TextBox
        Me.txta18 = New System.Windows.Forms.TextBox
        Me.txta17 = New System.Windows.Forms.TextBox
        Me.txta16 = New System.Windows.Forms.TextBox
        Me.txta15 = New System.Windows.Forms.TextBox
        Me.txta14 = New System.Windows.Forms.TextBox
        Me.txta13 = New System.Windows.Forms.TextBox
        Me.txta12 = New System.Windows.Forms.TextBox
        Me.txta11 = New System.Windows.Forms.TextBox
        Me.txta10 = New System.Windows.Forms.TextBox
        Me.txta9 = New System.Windows.Forms.TextBox
        Me.txta8 = New System.Windows.Forms.TextBox
        Me.txta7 = New System.Windows.Forms.TextBox
        Me.txta6 = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.txta22 = New System.Windows.Forms.TextBox
        Me.v = New System.Windows.Forms.GroupBox
        Me.TXTa53 = New System.Windows.Forms.TextBox
        Me.txta52 = New System.Windows.Forms.TextBox
        Me.txta51 = New System.Windows.Forms.TextBox
        Me.txta50 = New System.Windows.Forms.TextBox
        Me.txta49 = New System.Windows.Forms.TextBox
        Me.txta48 = New System.Windows.Forms.TextBox
        Me.txta47 = New System.Windows.Forms.TextBox
        Me.txta46 = New System.Windows.Forms.TextBox
        Me.txta45 = New System.Windows.Forms.TextBox
        Me.txta44 = New System.Windows.Forms.TextBox
        Me.txta43 = New System.Windows.Forms.TextBox
        Me.txta42 = New System.Windows.Forms.TextBox
        Me.txta41 = New System.Windows.Forms.TextBox
        Me.txta40 = New System.Windows.Forms.TextBox
        Me.txta39 = New System.Windows.Forms.TextBox
        Me.txta38 = New System.Windows.Forms.TextBox
        Me.txta37 = New System.Windows.Forms.TextBox
        Me.txta36 = New System.Windows.Forms.TextBox
        Me.txta35 = New System.Windows.Forms.TextBox
        Me.txta34 = New System.Windows.Forms.TextBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.txta1 = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.chkb34 = New System.Windows.Forms.CheckBox
        Me.txtb33 = New System.Windows.Forms.TextBox
        Me.txtb34 = New System.Windows.Forms.TextBox
        Me.CHKB32 = New System.Windows.Forms.CheckBox
        Me.CHKB59 = New System.Windows.Forms.CheckBox
        Me.chkb58 = New System.Windows.Forms.CheckBox
        Me.chkb57 = New System.Windows.Forms.CheckBox
        Me.txtb56 = New System.Windows.Forms.TextBox
        Me.txtb55 = New System.Windows.Forms.TextBox
        Me.chkb53 = New System.Windows.Forms.CheckBox
        Me.chkb52 = New System.Windows.Forms.CheckBox
        Me.chkb51 = New System.Windows.Forms.CheckBox
        Me.chkb50 = New System.Windows.Forms.CheckBox
        Me.chkb49 = New System.Windows.Forms.CheckBox
        Me.chkb48 = New System.Windows.Forms.CheckBox
        Me.chkb47 = New System.Windows.Forms.CheckBox
        Me.chkb46 = New System.Windows.Forms.CheckBox
        Me.chkb45 = New System.Windows.Forms.CheckBox
        Me.chkb44 = New System.Windows.Forms.CheckBox
        Me.chkb43 = New System.Windows.Forms.CheckBox
        Me.chkb42 = New System.Windows.Forms.CheckBox
        Me.chkb41 = New System.Windows.Forms.CheckBox
        Me.chkb40 = New System.Windows.Forms.CheckBox
        Me.chkb39 = New System.Windows.Forms.CheckBox
        Me.chkb38 = New System.Windows.Forms.CheckBox
        Me.chkb37 = New System.Windows.Forms.CheckBox
        Me.chkb36 = New System.Windows.Forms.CheckBox
        Me.chkb35 = New System.Windows.Forms.CheckBox
        Me.txtb31 = New System.Windows.Forms.TextBox
        Me.txtb30 = New System.Windows.Forms.TextBox
        Me.txtb29 = New System.Windows.Forms.TextBox
        Me.txtb28 = New System.Windows.Forms.TextBox
        Me.txtb26 = New System.Windows.Forms.TextBox
        Me.txtb25 = New System.Windows.Forms.TextBox
        Me.txtb24 = New System.Windows.Forms.TextBox
        Me.txtb22 = New System.Windows.Forms.TextBox
        Me.txtb21 = New System.Windows.Forms.TextBox
        Me.txtb20 = New System.Windows.Forms.TextBox
        Me.txtb19 = New System.Windows.Forms.TextBox
        Me.txtb18 = New System.Windows.Forms.TextBox
        Me.txtb17 = New System.Windows.Forms.TextBox
        Me.txtb16 = New System.Windows.Forms.TextBox
        Me.txtb15 = New System.Windows.Forms.TextBox
        Me.txtb14 = New System.Windows.Forms.TextBox
        Me.txtb13 = New System.Windows.Forms.TextBox
        Me.chkb12 = New System.Windows.Forms.CheckBox
        Me.chkb11 = New System.Windows.Forms.CheckBox
        Me.chkb10 = New System.Windows.Forms.CheckBox
        Me.chkb9 = New System.Windows.Forms.CheckBox
        Me.chkb8 = New System.Windows.Forms.CheckBox
        Me.chkb7 = New System.Windows.Forms.CheckBox
        Me.chkb6 = New System.Windows.Forms.CheckBox
        Me.chkb5 = New System.Windows.Forms.CheckBox
        Me.chkb4 = New System.Windows.Forms.CheckBox
        Me.chkb3 = New System.Windows.Forms.CheckBox
        Me.chkb2 = New System.Windows.Forms.CheckBox
        Me.chkb1 = New System.Windows.Forms.CheckBox
        Me.CHKB54 = New System.Windows.Forms.CheckBox
        Me.TXTB27 = New System.Windows.Forms.TextBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.CHKC12 = New System.Windows.Forms.CheckBox
        Me.chkc11 = New System.Windows.Forms.CheckBox
        Me.chkc10 = New System.Windows.Forms.CheckBox
        Me.chkc9 = New System.Windows.Forms.CheckBox
        Me.chkc8 = New System.Windows.Forms.CheckBox
        Me.chkc7 = New System.Windows.Forms.CheckBox
        Me.chkc6 = New System.Windows.Forms.CheckBox
        Me.chkc5 = New System.Windows.Forms.CheckBox
        Me.chkc4 = New System.Windows.Forms.CheckBox
        Me.chkc3 = New System.Windows.Forms.CheckBox
        Me.chkc2 = New System.Windows.Forms.CheckBox
        Me.chkc1 = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.txtc19 = New System.Windows.Forms.TextBox
        Me.txtc18 = New System.Windows.Forms.TextBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.txtc17 = New System.Windows.Forms.TextBox
        Me.txtc16 = New System.Windows.Forms.TextBox
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.txtc15 = New System.Windows.Forms.TextBox
        Me.txtc14 = New System.Windows.Forms.TextBox
        Me.txtc13 = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.txtd12 = New System.Windows.Forms.TextBox
        Me.txtd11 = New System.Windows.Forms.TextBox
        Me.txtd10 = New System.Windows.Forms.TextBox
        Me.txtd9 = New System.Windows.Forms.TextBox
        Me.txtd8 = New System.Windows.Forms.TextBox
        Me.txtd7 = New System.Windows.Forms.TextBox
        Me.txtd6 = New System.Windows.Forms.TextBox
        Me.txtd5 = New System.Windows.Forms.TextBox
        Me.txtd4 = New System.Windows.Forms.TextBox
        Me.txtd3 = New System.Windows.Forms.TextBox
        Me.txtd2 = New System.Windows.Forms.TextBox
        Me.txtd1 = New System.Windows.Forms.TextBox
        Me.txtd54 = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.txtd45 = New System.Windows.Forms.TextBox
        Me.txtd36 = New System.Windows.Forms.TextBox
        Me.txtd27 = New System.Windows.Forms.TextBox
        Me.txtd18 = New System.Windows.Forms.TextBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.txtd53 = New System.Windows.Forms.TextBox
        Me.txtd44 = New System.Windows.Forms.TextBox
        Me.txtd35 = New System.Windows.Forms.TextBox
        Me.txtd26 = New System.Windows.Forms.TextBox
        Me.txtd17 = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtd52 = New System.Windows.Forms.TextBox
        Me.txtd43 = New System.Windows.Forms.TextBox
        Me.txtd34 = New System.Windows.Forms.TextBox
        Me.txtd25 = New System.Windows.Forms.TextBox
        Me.txtd16 = New System.Windows.Forms.TextBox
        Me.txtd51 = New System.Windows.Forms.TextBox
        Me.txtd42 = New System.Windows.Forms.TextBox
        Me.txtd33 = New System.Windows.Forms.TextBox
        Me.txtd24 = New System.Windows.Forms.TextBox
        Me.txtd15 = New System.Windows.Forms.TextBox
        Me.txtd50 = New System.Windows.Forms.TextBox
        Me.txtd41 = New System.Windows.Forms.TextBox
        Me.txtd32 = New System.Windows.Forms.TextBox
        Me.txtd23 = New System.Windows.Forms.TextBox
        Me.txtd14 = New System.Windows.Forms.TextBox
        Me.txtd49 = New System.Windows.Forms.TextBox
        Me.txtd40 = New System.Windows.Forms.TextBox
        Me.txtd31 = New System.Windows.Forms.TextBox
        Me.txtd22 = New System.Windows.Forms.TextBox
        Me.txtd13 = New System.Windows.Forms.TextBox
        Me.txtd48 = New System.Windows.Forms.TextBox
        Me.txtd39 = New System.Windows.Forms.TextBox
        Me.txtd30 = New System.Windows.Forms.TextBox
        Me.txtd21 = New System.Windows.Forms.TextBox
        Me.txtd47 = New System.Windows.Forms.TextBox
        Me.txtd38 = New System.Windows.Forms.TextBox
        Me.txtd29 = New System.Windows.Forms.TextBox
        Me.txtd20 = New System.Windows.Forms.TextBox
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.txtd46 = New System.Windows.Forms.TextBox
        Me.txtd37 = New System.Windows.Forms.TextBox
        Me.txtd28 = New System.Windows.Forms.TextBox
        Me.txtd19 = New System.Windows.Forms.TextBox
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Label197 = New System.Windows.Forms.Label
        Me.txte54 = New System.Windows.Forms.TextBox
        Me.txte45 = New System.Windows.Forms.TextBox
        Me.txte36 = New System.Windows.Forms.TextBox
        Me.txte27 = New System.Windows.Forms.TextBox
        Me.txte18 = New System.Windows.Forms.TextBox
        Me.txte9 = New System.Windows.Forms.TextBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.txte53 = New System.Windows.Forms.TextBox
        Me.txte44 = New System.Windows.Forms.TextBox
        Me.txte35 = New System.Windows.Forms.TextBox
        Me.txte26 = New System.Windows.Forms.TextBox
        Me.txte17 = New System.Windows.Forms.TextBox
        Me.txte8 = New System.Windows.Forms.TextBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.txte52 = New System.Windows.Forms.TextBox
        Me.txte43 = New System.Windows.Forms.TextBox
        Me.txte34 = New System.Windows.Forms.TextBox
        Me.txte25 = New System.Windows.Forms.TextBox
        Me.txte16 = New System.Windows.Forms.TextBox
        Me.txte7 = New System.Windows.Forms.TextBox
        Me.Label194 = New System.Windows.Forms.Label
        Me.txte51 = New System.Windows.Forms.TextBox
        Me.txte42 = New System.Windows.Forms.TextBox
        Me.txte33 = New System.Windows.Forms.TextBox
        Me.txte24 = New System.Windows.Forms.TextBox
        Me.txte15 = New System.Windows.Forms.TextBox
        Me.txte6 = New System.Windows.Forms.TextBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.txte50 = New System.Windows.Forms.TextBox
        Me.txte41 = New System.Windows.Forms.TextBox
        Me.txte32 = New System.Windows.Forms.TextBox
        Me.txte23 = New System.Windows.Forms.TextBox
        Me.txte14 = New System.Windows.Forms.TextBox
        Me.txte5 = New System.Windows.Forms.TextBox
        Me.Label192 = New System.Windows.Forms.Label
        Me.txte49 = New System.Windows.Forms.TextBox
        Me.txte40 = New System.Windows.Forms.TextBox
        Me.txte31 = New System.Windows.Forms.TextBox
        Me.txte22 = New System.Windows.Forms.TextBox
        Me.txte13 = New System.Windows.Forms.TextBox
        Me.txte4 = New System.Windows.Forms.TextBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.txte48 = New System.Windows.Forms.TextBox
        Me.txte39 = New System.Windows.Forms.TextBox
        Me.txte30 = New System.Windows.Forms.TextBox
        Me.txte21 = New System.Windows.Forms.TextBox
        Me.txte12 = New System.Windows.Forms.TextBox
        Me.txte3 = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.txte47 = New System.Windows.Forms.TextBox
        Me.txte38 = New System.Windows.Forms.TextBox
        Me.txte29 = New System.Windows.Forms.TextBox
        Me.txte20 = New System.Windows.Forms.TextBox
        Me.txte11 = New System.Windows.Forms.TextBox
        Me.txte2 = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.txte46 = New System.Windows.Forms.TextBox
        Me.txte37 = New System.Windows.Forms.TextBox
        Me.txte28 = New System.Windows.Forms.TextBox
        Me.txte19 = New System.Windows.Forms.TextBox
        Me.txte10 = New System.Windows.Forms.TextBox
        Me.txte1 = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.txtf12 = New System.Windows.Forms.TextBox
        Me.txtf10 = New System.Windows.Forms.TextBox
        Me.chkf9 = New System.Windows.Forms.CheckBox
        Me.txtf6 = New System.Windows.Forms.TextBox
        Me.txtf5 = New System.Windows.Forms.TextBox
        Me.txtf4 = New System.Windows.Forms.TextBox
        Me.txtf3 = New System.Windows.Forms.TextBox
        Me.txtf2 = New System.Windows.Forms.TextBox
        Me.txtf1 = New System.Windows.Forms.TextBox
        Me.txtf11 = New System.Windows.Forms.TextBox
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label213 = New System.Windows.Forms.Label
        Me.chkf8 = New System.Windows.Forms.CheckBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.chkf7 = New System.Windows.Forms.CheckBox
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUpdate.SuspendLayout()
        Me.fra.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.v.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuEdit, Me.smnuAdd, Me.smnuDelete, Me.smnuDisplay, Me.ReportToolStripMenuItem, Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1206, 24)
        Me.MenuStrip.TabIndex = 40
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.smnuSearch.Size = New System.Drawing.Size(54, 20)
        Me.smnuSearch.Text = "Search"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "&Delete"
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayCompany, Me.smnuDisplayAddress, Me.smnuDisplayTel, Me.smnuDisplayFax, Me.smnuDisplayEmail, Me.smnuDisplayATTN, Me.ToolStripSeparator1, Me.smnuDisplayApprove, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.smnuDisplay.Size = New System.Drawing.Size(44, 20)
        Me.smnuDisplay.Text = "&View"
        Me.smnuDisplay.Visible = False
        '
        'smnuDisplayCompany
        '
        Me.smnuDisplayCompany.Name = "smnuDisplayCompany"
        Me.smnuDisplayCompany.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayCompany.Text = "&Company"
        Me.smnuDisplayCompany.ToolTipText = "Chi Trả Tại"
        '
        'smnuDisplayAddress
        '
        Me.smnuDisplayAddress.Name = "smnuDisplayAddress"
        Me.smnuDisplayAddress.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayAddress.Text = "Address"
        '
        'smnuDisplayTel
        '
        Me.smnuDisplayTel.Name = "smnuDisplayTel"
        Me.smnuDisplayTel.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayTel.Text = "Tel"
        '
        'smnuDisplayFax
        '
        Me.smnuDisplayFax.Name = "smnuDisplayFax"
        Me.smnuDisplayFax.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayFax.Text = "Fax"
        '
        'smnuDisplayEmail
        '
        Me.smnuDisplayEmail.Name = "smnuDisplayEmail"
        Me.smnuDisplayEmail.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayEmail.Text = "Email"
        '
        'smnuDisplayATTN
        '
        Me.smnuDisplayATTN.Name = "smnuDisplayATTN"
        Me.smnuDisplayATTN.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayATTN.Text = "ATTN"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(136, 6)
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayApprove.Text = "&Approve"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayUserId.Text = "Us&er Update"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Size = New System.Drawing.Size(139, 22)
        Me.smnuDisplayUpdateTime.Text = "Date &Update"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.ReportToolStripMenuItem.Text = "Report"
        Me.ReportToolStripMenuItem.Visible = False
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(595, 32)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 38
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtCustomer
        '
        Me.txtCustomer.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCustomer.Location = New System.Drawing.Point(171, 32)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(396, 20)
        Me.txtCustomer.TabIndex = 37
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(12, 32)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(143, 22)
        Me.cboFind.TabIndex = 36
        '
        'dgdCustomer
        '
        Me.dgdCustomer.AllowUserToAddRows = False
        Me.dgdCustomer.AllowUserToDeleteRows = False
        Me.dgdCustomer.AllowUserToResizeRows = False
        Me.dgdCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCustomer.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCustomer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCustomer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.icmid, Me.customerid, Me.customer_id, Me.Customer_Code, Me.icmno, Me.salename, Me.dateicm, Me.MainCode, Me.TaxCode, Me.tilecom, Me.Company, Me.sotaikhoan, Me.phuphicourier, Me.EnglishName, Me.a1, Me.A2, Me.a4, Me.a5})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCustomer.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdCustomer.Location = New System.Drawing.Point(12, 58)
        Me.dgdCustomer.Name = "dgdCustomer"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCustomer.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdCustomer.Size = New System.Drawing.Size(1182, 174)
        Me.dgdCustomer.TabIndex = 39
        '
        'icmid
        '
        Me.icmid.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.icmid.DataPropertyName = "icmid"
        Me.icmid.HeaderText = "icmid"
        Me.icmid.Name = "icmid"
        Me.icmid.Visible = False
        '
        'customerid
        '
        Me.customerid.DataPropertyName = "customerid"
        Me.customerid.HeaderText = "customerid"
        Me.customerid.Name = "customerid"
        Me.customerid.Visible = False
        '
        'customer_id
        '
        Me.customer_id.DataPropertyName = "customer_id"
        Me.customer_id.HeaderText = "customer_id"
        Me.customer_id.Name = "customer_id"
        Me.customer_id.Visible = False
        '
        'Customer_Code
        '
        Me.Customer_Code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Customer_Code.DataPropertyName = "Customer_Code"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.Customer_Code.DefaultCellStyle = DataGridViewCellStyle4
        Me.Customer_Code.HeaderText = "Customer Code"
        Me.Customer_Code.Name = "Customer_Code"
        Me.Customer_Code.ToolTipText = "Customer Code"
        Me.Customer_Code.Width = 107
        '
        'icmno
        '
        Me.icmno.DataPropertyName = "icmno"
        Me.icmno.HeaderText = "ICM No."
        Me.icmno.Name = "icmno"
        '
        'salename
        '
        Me.salename.DataPropertyName = "salename"
        Me.salename.HeaderText = "Sale"
        Me.salename.Name = "salename"
        '
        'dateicm
        '
        Me.dateicm.DataPropertyName = "dateicm"
        Me.dateicm.HeaderText = "ICM (Date)"
        Me.dateicm.Name = "dateicm"
        '
        'MainCode
        '
        Me.MainCode.DataPropertyName = "MainCode"
        Me.MainCode.HeaderText = "Main Code"
        Me.MainCode.Name = "MainCode"
        '
        'TaxCode
        '
        Me.TaxCode.DataPropertyName = "TaxCode"
        Me.TaxCode.HeaderText = "Tax Code"
        Me.TaxCode.Name = "TaxCode"
        '
        'tilecom
        '
        Me.tilecom.DataPropertyName = "tilecom"
        Me.tilecom.HeaderText = "Tỉ lệ Commission"
        Me.tilecom.Name = "tilecom"
        '
        'Company
        '
        Me.Company.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Company.DataPropertyName = "Company"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.Company.DefaultCellStyle = DataGridViewCellStyle5
        Me.Company.HeaderText = "English Company"
        Me.Company.Name = "Company"
        Me.Company.ToolTipText = "English Company"
        Me.Company.Width = 117
        '
        'sotaikhoan
        '
        Me.sotaikhoan.DataPropertyName = "sotaikhoan"
        Me.sotaikhoan.HeaderText = "Account No."
        Me.sotaikhoan.Name = "sotaikhoan"
        '
        'phuphicourier
        '
        Me.phuphicourier.DataPropertyName = "phuphicourier"
        Me.phuphicourier.HeaderText = "Courier Charge"
        Me.phuphicourier.Name = "phuphicourier"
        '
        'EnglishName
        '
        Me.EnglishName.DataPropertyName = "EnglishName"
        Me.EnglishName.HeaderText = "Vietnam Company"
        Me.EnglishName.Name = "EnglishName"
        '
        'a1
        '
        Me.a1.DataPropertyName = "a1"
        Me.a1.HeaderText = "Shipper"
        Me.a1.Name = "a1"
        '
        'A2
        '
        Me.A2.DataPropertyName = "a2"
        Me.A2.HeaderText = "Address (Shipper)"
        Me.A2.Name = "A2"
        '
        'a4
        '
        Me.a4.DataPropertyName = "a4"
        Me.a4.HeaderText = "Consignee"
        Me.a4.Name = "a4"
        '
        'a5
        '
        Me.a5.DataPropertyName = "a5"
        Me.a5.HeaderText = "Address (Consignee)"
        Me.a5.Name = "a5"
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.fra)
        Me.fraUpdate.Controls.Add(Me.TabPage6)
        Me.fraUpdate.Controls.Add(Me.TabPage7)
        Me.fraUpdate.Controls.Add(Me.TabPage8)
        Me.fraUpdate.Controls.Add(Me.TabPage9)
        Me.fraUpdate.Controls.Add(Me.TabPage10)
        Me.fraUpdate.Location = New System.Drawing.Point(12, 238)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.Size = New System.Drawing.Size(1182, 337)
        Me.fraUpdate.TabIndex = 41
        Me.fraUpdate.Visible = False
        '
        'fra
        '
        Me.fra.Controls.Add(Me.txtdateICM)
        Me.fra.Controls.Add(Me.Label2)
        Me.fra.Controls.Add(Me.txtICMNo)
        Me.fra.Controls.Add(Me.Label1)
        Me.fra.Controls.Add(Me.txta5)
        Me.fra.Controls.Add(Me.txta4)
        Me.fra.Controls.Add(Me.txta3)
        Me.fra.Controls.Add(Me.txta2)
        Me.fra.Controls.Add(Me.cboCustomer)
        Me.fra.Controls.Add(Me.lblChargeCode)
        Me.fra.Controls.Add(Me.cmdCancel)
        Me.fra.Controls.Add(Me.cmdOK)
        Me.fra.Controls.Add(Me.GroupBox9)
        Me.fra.Controls.Add(Me.v)
        Me.fra.Controls.Add(Me.Label124)
        Me.fra.Controls.Add(Me.Label123)
        Me.fra.Controls.Add(Me.Label122)
        Me.fra.Controls.Add(Me.Label121)
        Me.fra.Controls.Add(Me.txta1)
        Me.fra.Controls.Add(Me.Label120)
        Me.fra.Location = New System.Drawing.Point(4, 22)
        Me.fra.Name = "fra"
        Me.fra.Padding = New System.Windows.Forms.Padding(3)
        Me.fra.Size = New System.Drawing.Size(1174, 311)
        Me.fra.TabIndex = 9
        Me.fra.Text = "ICM Shipment details"
        Me.fra.UseVisualStyleBackColor = True
        '
        'txtdateICM
        '
        Me.txtdateICM.Location = New System.Drawing.Point(225, 23)
        Me.txtdateICM.Name = "txtdateICM"
        Me.txtdateICM.Size = New System.Drawing.Size(109, 20)
        Me.txtdateICM.TabIndex = 133
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(183, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "Date :"
        '
        'txtICMNo
        '
        Me.txtICMNo.Location = New System.Drawing.Point(77, 23)
        Me.txtICMNo.Name = "txtICMNo"
        Me.txtICMNo.Size = New System.Drawing.Size(100, 20)
        Me.txtICMNo.TabIndex = 131
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "ICM No. :"
        '
        'txta5
        '
        Me.txta5.Location = New System.Drawing.Point(418, 71)
        Me.txta5.Name = "txta5"
        Me.txta5.Size = New System.Drawing.Size(257, 20)
        Me.txta5.TabIndex = 130
        '
        'txta4
        '
        Me.txta4.Location = New System.Drawing.Point(418, 47)
        Me.txta4.Name = "txta4"
        Me.txta4.Size = New System.Drawing.Size(257, 20)
        Me.txta4.TabIndex = 129
        '
        'txta3
        '
        Me.txta3.Location = New System.Drawing.Point(77, 97)
        Me.txta3.Name = "txta3"
        Me.txta3.Size = New System.Drawing.Size(257, 20)
        Me.txta3.TabIndex = 128
        '
        'txta2
        '
        Me.txta2.Location = New System.Drawing.Point(77, 72)
        Me.txta2.Name = "txta2"
        Me.txta2.Size = New System.Drawing.Size(257, 20)
        Me.txta2.TabIndex = 127
        '
        'cboCustomer
        '
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(418, 21)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(257, 21)
        Me.cboCustomer.TabIndex = 0
        '
        'lblChargeCode
        '
        Me.lblChargeCode.AutoSize = True
        Me.lblChargeCode.ForeColor = System.Drawing.Color.Blue
        Me.lblChargeCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblChargeCode.Location = New System.Drawing.Point(355, 26)
        Me.lblChargeCode.Name = "lblChargeCode"
        Me.lblChargeCode.Size = New System.Drawing.Size(57, 13)
        Me.lblChargeCode.TabIndex = 126
        Me.lblChargeCode.Text = "Customer :"
        Me.lblChargeCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(110, 276)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 125
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(25, 276)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 124
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txta33)
        Me.GroupBox9.Controls.Add(Me.txta32)
        Me.GroupBox9.Controls.Add(Me.txta31)
        Me.GroupBox9.Controls.Add(Me.txta30)
        Me.GroupBox9.Controls.Add(Me.txta29)
        Me.GroupBox9.Controls.Add(Me.txta28)
        Me.GroupBox9.Controls.Add(Me.txta27)
        Me.GroupBox9.Controls.Add(Me.txta26)
        Me.GroupBox9.Controls.Add(Me.txta25)
        Me.GroupBox9.Controls.Add(Me.txta24)
        Me.GroupBox9.Controls.Add(Me.txta23)
        Me.GroupBox9.Controls.Add(Me.txta21)
        Me.GroupBox9.Controls.Add(Me.txta20)
        Me.GroupBox9.Controls.Add(Me.txta19)
        Me.GroupBox9.Controls.Add(Me.txta18)
        Me.GroupBox9.Controls.Add(Me.txta17)
        Me.GroupBox9.Controls.Add(Me.txta16)
        Me.GroupBox9.Controls.Add(Me.txta15)
        Me.GroupBox9.Controls.Add(Me.txta14)
        Me.GroupBox9.Controls.Add(Me.txta13)
        Me.GroupBox9.Controls.Add(Me.txta12)
        Me.GroupBox9.Controls.Add(Me.txta11)
        Me.GroupBox9.Controls.Add(Me.txta10)
        Me.GroupBox9.Controls.Add(Me.txta9)
        Me.GroupBox9.Controls.Add(Me.txta8)
        Me.GroupBox9.Controls.Add(Me.txta7)
        Me.GroupBox9.Controls.Add(Me.txta6)
        Me.GroupBox9.Controls.Add(Me.Label127)
        Me.GroupBox9.Controls.Add(Me.Label128)
        Me.GroupBox9.Controls.Add(Me.Label129)
        Me.GroupBox9.Controls.Add(Me.Label130)
        Me.GroupBox9.Controls.Add(Me.Label131)
        Me.GroupBox9.Controls.Add(Me.Label132)
        Me.GroupBox9.Controls.Add(Me.Label133)
        Me.GroupBox9.Controls.Add(Me.Label139)
        Me.GroupBox9.Controls.Add(Me.Label142)
        Me.GroupBox9.Controls.Add(Me.Label140)
        Me.GroupBox9.Controls.Add(Me.Label141)
        Me.GroupBox9.Controls.Add(Me.txta22)
        Me.GroupBox9.Location = New System.Drawing.Point(27, 132)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(463, 134)
        Me.GroupBox9.TabIndex = 123
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Dim && W"
        '
        'txta33
        '
        Me.txta33.Location = New System.Drawing.Point(386, 108)
        Me.txta33.Name = "txta33"
        Me.txta33.Size = New System.Drawing.Size(42, 20)
        Me.txta33.TabIndex = 144
        '
        'txta32
        '
        Me.txta32.Location = New System.Drawing.Point(386, 82)
        Me.txta32.Name = "txta32"
        Me.txta32.Size = New System.Drawing.Size(42, 20)
        Me.txta32.TabIndex = 143
        '
        'txta31
        '
        Me.txta31.Location = New System.Drawing.Point(386, 56)
        Me.txta31.Name = "txta31"
        Me.txta31.Size = New System.Drawing.Size(42, 20)
        Me.txta31.TabIndex = 142
        '
        'txta30
        '
        Me.txta30.Location = New System.Drawing.Point(386, 30)
        Me.txta30.Name = "txta30"
        Me.txta30.Size = New System.Drawing.Size(42, 20)
        Me.txta30.TabIndex = 140
        '
        'txta29
        '
        Me.txta29.Location = New System.Drawing.Point(350, 108)
        Me.txta29.Name = "txta29"
        Me.txta29.Size = New System.Drawing.Size(27, 20)
        Me.txta29.TabIndex = 139
        '
        'txta28
        '
        Me.txta28.Location = New System.Drawing.Point(350, 82)
        Me.txta28.Name = "txta28"
        Me.txta28.Size = New System.Drawing.Size(27, 20)
        Me.txta28.TabIndex = 138
        '
        'txta27
        '
        Me.txta27.Location = New System.Drawing.Point(350, 56)
        Me.txta27.Name = "txta27"
        Me.txta27.Size = New System.Drawing.Size(27, 20)
        Me.txta27.TabIndex = 137
        '
        'txta26
        '
        Me.txta26.Location = New System.Drawing.Point(350, 30)
        Me.txta26.Name = "txta26"
        Me.txta26.Size = New System.Drawing.Size(27, 20)
        Me.txta26.TabIndex = 136
        '
        'txta25
        '
        Me.txta25.Location = New System.Drawing.Point(298, 108)
        Me.txta25.Name = "txta25"
        Me.txta25.Size = New System.Drawing.Size(43, 20)
        Me.txta25.TabIndex = 135
        '
        'txta24
        '
        Me.txta24.Location = New System.Drawing.Point(298, 82)
        Me.txta24.Name = "txta24"
        Me.txta24.Size = New System.Drawing.Size(43, 20)
        Me.txta24.TabIndex = 134
        '
        'txta23
        '
        Me.txta23.Location = New System.Drawing.Point(298, 56)
        Me.txta23.Name = "txta23"
        Me.txta23.Size = New System.Drawing.Size(43, 20)
        Me.txta23.TabIndex = 133
        '
        'txta21
        '
        Me.txta21.Location = New System.Drawing.Point(214, 108)
        Me.txta21.Name = "txta21"
        Me.txta21.Size = New System.Drawing.Size(75, 20)
        Me.txta21.TabIndex = 132
        '
        'txta20
        '
        Me.txta20.Location = New System.Drawing.Point(214, 82)
        Me.txta20.Name = "txta20"
        Me.txta20.Size = New System.Drawing.Size(75, 20)
        Me.txta20.TabIndex = 131
        '
        'txta19
        '
        Me.txta19.Location = New System.Drawing.Point(214, 56)
        Me.txta19.Name = "txta19"
        Me.txta19.Size = New System.Drawing.Size(75, 20)
        Me.txta19.TabIndex = 130
        '
        'txta18
        '
        Me.txta18.Location = New System.Drawing.Point(214, 30)
        Me.txta18.Name = "txta18"
        Me.txta18.Size = New System.Drawing.Size(75, 20)
        Me.txta18.TabIndex = 129
        '
        'txta17
        '
        Me.txta17.Location = New System.Drawing.Point(179, 108)
        Me.txta17.Name = "txta17"
        Me.txta17.Size = New System.Drawing.Size(29, 20)
        Me.txta17.TabIndex = 128
        '
        'txta16
        '
        Me.txta16.Location = New System.Drawing.Point(179, 82)
        Me.txta16.Name = "txta16"
        Me.txta16.Size = New System.Drawing.Size(29, 20)
        Me.txta16.TabIndex = 127
        '
        'txta15
        '
        Me.txta15.Location = New System.Drawing.Point(179, 56)
        Me.txta15.Name = "txta15"
        Me.txta15.Size = New System.Drawing.Size(29, 20)
        Me.txta15.TabIndex = 126
        '
        'txta14
        '
        Me.txta14.Location = New System.Drawing.Point(179, 30)
        Me.txta14.Name = "txta14"
        Me.txta14.Size = New System.Drawing.Size(29, 20)
        Me.txta14.TabIndex = 125
        '
        'txta13
        '
        Me.txta13.Location = New System.Drawing.Point(136, 108)
        Me.txta13.Name = "txta13"
        Me.txta13.Size = New System.Drawing.Size(32, 20)
        Me.txta13.TabIndex = 124
        '
        'txta12
        '
        Me.txta12.Location = New System.Drawing.Point(136, 82)
        Me.txta12.Name = "txta12"
        Me.txta12.Size = New System.Drawing.Size(32, 20)
        Me.txta12.TabIndex = 123
        '
        'txta11
        '
        Me.txta11.Location = New System.Drawing.Point(136, 56)
        Me.txta11.Name = "txta11"
        Me.txta11.Size = New System.Drawing.Size(32, 20)
        Me.txta11.TabIndex = 122
        '
        'txta10
        '
        Me.txta10.Location = New System.Drawing.Point(136, 30)
        Me.txta10.Name = "txta10"
        Me.txta10.Size = New System.Drawing.Size(32, 20)
        Me.txta10.TabIndex = 121
        '
        'txta9
        '
        Me.txta9.Location = New System.Drawing.Point(100, 108)
        Me.txta9.Name = "txta9"
        Me.txta9.Size = New System.Drawing.Size(27, 20)
        Me.txta9.TabIndex = 120
        '
        'txta8
        '
        Me.txta8.Location = New System.Drawing.Point(100, 82)
        Me.txta8.Name = "txta8"
        Me.txta8.Size = New System.Drawing.Size(27, 20)
        Me.txta8.TabIndex = 119
        '
        'txta7
        '
        Me.txta7.Location = New System.Drawing.Point(100, 56)
        Me.txta7.Name = "txta7"
        Me.txta7.Size = New System.Drawing.Size(27, 20)
        Me.txta7.TabIndex = 118
        '
        'txta6
        '
        Me.txta6.Location = New System.Drawing.Point(100, 30)
        Me.txta6.Name = "txta6"
        Me.txta6.Size = New System.Drawing.Size(27, 20)
        Me.txta6.TabIndex = 117
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(97, 14)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(30, 13)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = "L.(m)"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(133, 14)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(35, 13)
        Me.Label128.TabIndex = 58
        Me.Label128.Text = "W.(m)"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(176, 14)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(32, 13)
        Me.Label129.TabIndex = 59
        Me.Label129.Text = "H.(m)"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(214, 14)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(75, 13)
        Me.Label130.TabIndex = 60
        Me.Label130.Text = "G.W.(kg)/shpt"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(295, 14)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(46, 13)
        Me.Label131.TabIndex = 61
        Me.Label131.Text = "Quantity"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(347, 14)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(30, 13)
        Me.Label132.TabIndex = 62
        Me.Label132.Text = "CBM"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(383, 14)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(45, 13)
        Me.Label133.TabIndex = 63
        Me.Label133.Text = "V.W/Air"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(44, 37)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(13, 13)
        Me.Label139.TabIndex = 70
        Me.Label139.Text = "1"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(44, 109)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(31, 13)
        Me.Label142.TabIndex = 109
        Me.Label142.Tag = "3"
        Me.Label142.Text = "Total"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(44, 59)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(13, 13)
        Me.Label140.TabIndex = 71
        Me.Label140.Text = "2"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(44, 82)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(13, 13)
        Me.Label141.TabIndex = 72
        Me.Label141.Text = "3"
        '
        'txta22
        '
        Me.txta22.Location = New System.Drawing.Point(298, 30)
        Me.txta22.Name = "txta22"
        Me.txta22.Size = New System.Drawing.Size(43, 20)
        Me.txta22.TabIndex = 77
        '
        'v
        '
        Me.v.Controls.Add(Me.TXTa53)
        Me.v.Controls.Add(Me.txta52)
        Me.v.Controls.Add(Me.txta51)
        Me.v.Controls.Add(Me.txta50)
        Me.v.Controls.Add(Me.txta49)
        Me.v.Controls.Add(Me.txta48)
        Me.v.Controls.Add(Me.txta47)
        Me.v.Controls.Add(Me.txta46)
        Me.v.Controls.Add(Me.txta45)
        Me.v.Controls.Add(Me.txta44)
        Me.v.Controls.Add(Me.txta43)
        Me.v.Controls.Add(Me.txta42)
        Me.v.Controls.Add(Me.txta41)
        Me.v.Controls.Add(Me.txta40)
        Me.v.Controls.Add(Me.txta39)
        Me.v.Controls.Add(Me.txta38)
        Me.v.Controls.Add(Me.txta37)
        Me.v.Controls.Add(Me.txta36)
        Me.v.Controls.Add(Me.txta35)
        Me.v.Controls.Add(Me.txta34)
        Me.v.Controls.Add(Me.Label134)
        Me.v.Controls.Add(Me.Label135)
        Me.v.Controls.Add(Me.Label136)
        Me.v.Controls.Add(Me.Label138)
        Me.v.Controls.Add(Me.Label137)
        Me.v.Location = New System.Drawing.Point(496, 118)
        Me.v.Name = "v"
        Me.v.Size = New System.Drawing.Size(327, 148)
        Me.v.TabIndex = 122
        Me.v.TabStop = False
        Me.v.Text = "Stowage factor (SF)"
        '
        'TXTa53
        '
        Me.TXTa53.Location = New System.Drawing.Point(240, 120)
        Me.TXTa53.Name = "TXTa53"
        Me.TXTa53.Size = New System.Drawing.Size(42, 20)
        Me.TXTa53.TabIndex = 145
        '
        'txta52
        '
        Me.txta52.Location = New System.Drawing.Point(240, 93)
        Me.txta52.Name = "txta52"
        Me.txta52.Size = New System.Drawing.Size(42, 20)
        Me.txta52.TabIndex = 144
        '
        'txta51
        '
        Me.txta51.Location = New System.Drawing.Point(240, 70)
        Me.txta51.Name = "txta51"
        Me.txta51.Size = New System.Drawing.Size(42, 20)
        Me.txta51.TabIndex = 142
        '
        'txta50
        '
        Me.txta50.Location = New System.Drawing.Point(240, 47)
        Me.txta50.Name = "txta50"
        Me.txta50.Size = New System.Drawing.Size(42, 20)
        Me.txta50.TabIndex = 141
        '
        'txta49
        '
        Me.txta49.Location = New System.Drawing.Point(192, 120)
        Me.txta49.Name = "txta49"
        Me.txta49.Size = New System.Drawing.Size(42, 20)
        Me.txta49.TabIndex = 138
        '
        'txta48
        '
        Me.txta48.Location = New System.Drawing.Point(192, 93)
        Me.txta48.Name = "txta48"
        Me.txta48.Size = New System.Drawing.Size(42, 20)
        Me.txta48.TabIndex = 137
        '
        'txta47
        '
        Me.txta47.Location = New System.Drawing.Point(192, 69)
        Me.txta47.Name = "txta47"
        Me.txta47.Size = New System.Drawing.Size(42, 20)
        Me.txta47.TabIndex = 136
        '
        'txta46
        '
        Me.txta46.Location = New System.Drawing.Point(192, 47)
        Me.txta46.Name = "txta46"
        Me.txta46.Size = New System.Drawing.Size(42, 20)
        Me.txta46.TabIndex = 135
        '
        'txta45
        '
        Me.txta45.Location = New System.Drawing.Point(139, 119)
        Me.txta45.Name = "txta45"
        Me.txta45.Size = New System.Drawing.Size(42, 20)
        Me.txta45.TabIndex = 134
        '
        'txta44
        '
        Me.txta44.Location = New System.Drawing.Point(139, 94)
        Me.txta44.Name = "txta44"
        Me.txta44.Size = New System.Drawing.Size(42, 20)
        Me.txta44.TabIndex = 133
        '
        'txta43
        '
        Me.txta43.Location = New System.Drawing.Point(139, 70)
        Me.txta43.Name = "txta43"
        Me.txta43.Size = New System.Drawing.Size(42, 20)
        Me.txta43.TabIndex = 132
        '
        'txta42
        '
        Me.txta42.Location = New System.Drawing.Point(139, 47)
        Me.txta42.Name = "txta42"
        Me.txta42.Size = New System.Drawing.Size(42, 20)
        Me.txta42.TabIndex = 131
        '
        'txta41
        '
        Me.txta41.Location = New System.Drawing.Point(88, 119)
        Me.txta41.Name = "txta41"
        Me.txta41.Size = New System.Drawing.Size(42, 20)
        Me.txta41.TabIndex = 130
        '
        'txta40
        '
        Me.txta40.Location = New System.Drawing.Point(88, 94)
        Me.txta40.Name = "txta40"
        Me.txta40.Size = New System.Drawing.Size(42, 20)
        Me.txta40.TabIndex = 129
        '
        'txta39
        '
        Me.txta39.Location = New System.Drawing.Point(88, 70)
        Me.txta39.Name = "txta39"
        Me.txta39.Size = New System.Drawing.Size(42, 20)
        Me.txta39.TabIndex = 128
        '
        'txta38
        '
        Me.txta38.Location = New System.Drawing.Point(88, 47)
        Me.txta38.Name = "txta38"
        Me.txta38.Size = New System.Drawing.Size(42, 20)
        Me.txta38.TabIndex = 127
        '
        'txta37
        '
        Me.txta37.Location = New System.Drawing.Point(19, 119)
        Me.txta37.Name = "txta37"
        Me.txta37.Size = New System.Drawing.Size(63, 20)
        Me.txta37.TabIndex = 126
        '
        'txta36
        '
        Me.txta36.Location = New System.Drawing.Point(19, 92)
        Me.txta36.Name = "txta36"
        Me.txta36.Size = New System.Drawing.Size(63, 20)
        Me.txta36.TabIndex = 125
        '
        'txta35
        '
        Me.txta35.Location = New System.Drawing.Point(19, 69)
        Me.txta35.Name = "txta35"
        Me.txta35.Size = New System.Drawing.Size(63, 20)
        Me.txta35.TabIndex = 124
        '
        'txta34
        '
        Me.txta34.Location = New System.Drawing.Point(19, 47)
        Me.txta34.Name = "txta34"
        Me.txta34.Size = New System.Drawing.Size(63, 20)
        Me.txta34.TabIndex = 123
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(13, 28)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(66, 13)
        Me.Label134.TabIndex = 64
        Me.Label134.Text = "V.W/Courier"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(85, 28)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(45, 13)
        Me.Label135.TabIndex = 65
        Me.Label135.Text = "G.W.(S)"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(136, 28)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(43, 13)
        Me.Label136.TabIndex = 66
        Me.Label136.Text = "C.W.kg"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(185, 15)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(49, 26)
        Me.Label138.TabIndex = 68
        Me.Label138.Text = "C.W.(kg)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Air/G.W"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(237, 15)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(56, 26)
        Me.Label137.TabIndex = 69
        Me.Label137.Text = "C.W.(kg)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cou./G.W"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(349, 76)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(51, 13)
        Me.Label124.TabIndex = 53
        Me.Label124.Text = "Address :"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(349, 51)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(63, 13)
        Me.Label123.TabIndex = 51
        Me.Label123.Text = "Consignee :"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(8, 104)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(64, 13)
        Me.Label122.TabIndex = 49
        Me.Label122.Text = "Commodity :"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(21, 76)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(51, 13)
        Me.Label121.TabIndex = 47
        Me.Label121.Text = "Address :"
        '
        'txta1
        '
        Me.txta1.Location = New System.Drawing.Point(77, 48)
        Me.txta1.Name = "txta1"
        Me.txta1.Size = New System.Drawing.Size(257, 20)
        Me.txta1.TabIndex = 1
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(24, 50)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(49, 13)
        Me.Label120.TabIndex = 45
        Me.Label120.Text = "Shipper :"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.chkb34)
        Me.TabPage6.Controls.Add(Me.txtb33)
        Me.TabPage6.Controls.Add(Me.txtb34)
        Me.TabPage6.Controls.Add(Me.CHKB32)
        Me.TabPage6.Controls.Add(Me.CHKB59)
        Me.TabPage6.Controls.Add(Me.chkb58)
        Me.TabPage6.Controls.Add(Me.chkb57)
        Me.TabPage6.Controls.Add(Me.txtb56)
        Me.TabPage6.Controls.Add(Me.txtb55)
        Me.TabPage6.Controls.Add(Me.chkb53)
        Me.TabPage6.Controls.Add(Me.chkb52)
        Me.TabPage6.Controls.Add(Me.chkb51)
        Me.TabPage6.Controls.Add(Me.chkb50)
        Me.TabPage6.Controls.Add(Me.chkb49)
        Me.TabPage6.Controls.Add(Me.chkb48)
        Me.TabPage6.Controls.Add(Me.chkb47)
        Me.TabPage6.Controls.Add(Me.chkb46)
        Me.TabPage6.Controls.Add(Me.chkb45)
        Me.TabPage6.Controls.Add(Me.chkb44)
        Me.TabPage6.Controls.Add(Me.chkb43)
        Me.TabPage6.Controls.Add(Me.chkb42)
        Me.TabPage6.Controls.Add(Me.chkb41)
        Me.TabPage6.Controls.Add(Me.chkb40)
        Me.TabPage6.Controls.Add(Me.chkb39)
        Me.TabPage6.Controls.Add(Me.chkb38)
        Me.TabPage6.Controls.Add(Me.chkb37)
        Me.TabPage6.Controls.Add(Me.chkb36)
        Me.TabPage6.Controls.Add(Me.chkb35)
        Me.TabPage6.Controls.Add(Me.txtb31)
        Me.TabPage6.Controls.Add(Me.txtb30)
        Me.TabPage6.Controls.Add(Me.txtb29)
        Me.TabPage6.Controls.Add(Me.txtb28)
        Me.TabPage6.Controls.Add(Me.txtb26)
        Me.TabPage6.Controls.Add(Me.txtb25)
        Me.TabPage6.Controls.Add(Me.txtb24)
        Me.TabPage6.Controls.Add(Me.txtb22)
        Me.TabPage6.Controls.Add(Me.txtb21)
        Me.TabPage6.Controls.Add(Me.txtb20)
        Me.TabPage6.Controls.Add(Me.txtb19)
        Me.TabPage6.Controls.Add(Me.txtb18)
        Me.TabPage6.Controls.Add(Me.txtb17)
        Me.TabPage6.Controls.Add(Me.txtb16)
        Me.TabPage6.Controls.Add(Me.txtb15)
        Me.TabPage6.Controls.Add(Me.txtb14)
        Me.TabPage6.Controls.Add(Me.txtb13)
        Me.TabPage6.Controls.Add(Me.chkb12)
        Me.TabPage6.Controls.Add(Me.chkb11)
        Me.TabPage6.Controls.Add(Me.chkb10)
        Me.TabPage6.Controls.Add(Me.chkb9)
        Me.TabPage6.Controls.Add(Me.chkb8)
        Me.TabPage6.Controls.Add(Me.chkb7)
        Me.TabPage6.Controls.Add(Me.chkb6)
        Me.TabPage6.Controls.Add(Me.chkb5)
        Me.TabPage6.Controls.Add(Me.chkb4)
        Me.TabPage6.Controls.Add(Me.chkb3)
        Me.TabPage6.Controls.Add(Me.chkb2)
        Me.TabPage6.Controls.Add(Me.chkb1)
        Me.TabPage6.Controls.Add(Me.CHKB54)
        Me.TabPage6.Controls.Add(Me.TXTB27)
        Me.TabPage6.Controls.Add(Me.Label144)
        Me.TabPage6.Controls.Add(Me.Label156)
        Me.TabPage6.Controls.Add(Me.Label143)
        Me.TabPage6.Controls.Add(Me.Label171)
        Me.TabPage6.Controls.Add(Me.Label170)
        Me.TabPage6.Controls.Add(Me.Label169)
        Me.TabPage6.Controls.Add(Me.Label168)
        Me.TabPage6.Controls.Add(Me.Label167)
        Me.TabPage6.Controls.Add(Me.Label166)
        Me.TabPage6.Controls.Add(Me.Label165)
        Me.TabPage6.Controls.Add(Me.Label164)
        Me.TabPage6.Controls.Add(Me.Label163)
        Me.TabPage6.Controls.Add(Me.Label162)
        Me.TabPage6.Controls.Add(Me.Label161)
        Me.TabPage6.Controls.Add(Me.Label160)
        Me.TabPage6.Controls.Add(Me.Label159)
        Me.TabPage6.Controls.Add(Me.Label158)
        Me.TabPage6.Controls.Add(Me.Label157)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1174, 311)
        Me.TabPage6.TabIndex = 10
        Me.TabPage6.Text = "ICM Shipment details"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'chkb34
        '
        Me.chkb34.AutoSize = True
        Me.chkb34.Location = New System.Drawing.Point(595, 128)
        Me.chkb34.Name = "chkb34"
        Me.chkb34.Size = New System.Drawing.Size(65, 17)
        Me.chkb34.TabIndex = 298
        Me.chkb34.Text = "Inbound"
        Me.chkb34.UseVisualStyleBackColor = True
        '
        'txtb33
        '
        Me.txtb33.BackColor = System.Drawing.Color.Beige
        Me.txtb33.Location = New System.Drawing.Point(595, 82)
        Me.txtb33.Name = "txtb33"
        Me.txtb33.Size = New System.Drawing.Size(42, 20)
        Me.txtb33.TabIndex = 297
        '
        'txtb34
        '
        Me.txtb34.BackColor = System.Drawing.Color.Beige
        Me.txtb34.Location = New System.Drawing.Point(595, 105)
        Me.txtb34.Name = "txtb34"
        Me.txtb34.Size = New System.Drawing.Size(42, 20)
        Me.txtb34.TabIndex = 296
        '
        'CHKB32
        '
        Me.CHKB32.AutoSize = True
        Me.CHKB32.Location = New System.Drawing.Point(499, 131)
        Me.CHKB32.Name = "CHKB32"
        Me.CHKB32.Size = New System.Drawing.Size(73, 17)
        Me.CHKB32.TabIndex = 295
        Me.CHKB32.Text = "Outbound"
        Me.CHKB32.UseVisualStyleBackColor = True
        '
        'CHKB59
        '
        Me.CHKB59.AutoSize = True
        Me.CHKB59.Location = New System.Drawing.Point(493, 248)
        Me.CHKB59.Name = "CHKB59"
        Me.CHKB59.Size = New System.Drawing.Size(80, 17)
        Me.CHKB59.TabIndex = 293
        Me.CHKB59.Text = "Other notify"
        Me.CHKB59.UseVisualStyleBackColor = True
        '
        'chkb58
        '
        Me.chkb58.AutoSize = True
        Me.chkb58.Location = New System.Drawing.Point(493, 226)
        Me.chkb58.Name = "chkb58"
        Me.chkb58.Size = New System.Drawing.Size(80, 17)
        Me.chkb58.TabIndex = 292
        Me.chkb58.Text = "Other notify"
        Me.chkb58.UseVisualStyleBackColor = True
        '
        'chkb57
        '
        Me.chkb57.AutoSize = True
        Me.chkb57.Location = New System.Drawing.Point(493, 203)
        Me.chkb57.Name = "chkb57"
        Me.chkb57.Size = New System.Drawing.Size(80, 17)
        Me.chkb57.TabIndex = 291
        Me.chkb57.Text = "Other notify"
        Me.chkb57.UseVisualStyleBackColor = True
        '
        'txtb56
        '
        Me.txtb56.Location = New System.Drawing.Point(537, 181)
        Me.txtb56.Name = "txtb56"
        Me.txtb56.Size = New System.Drawing.Size(42, 20)
        Me.txtb56.TabIndex = 290
        '
        'txtb55
        '
        Me.txtb55.Location = New System.Drawing.Point(489, 181)
        Me.txtb55.Name = "txtb55"
        Me.txtb55.Size = New System.Drawing.Size(42, 20)
        Me.txtb55.TabIndex = 289
        '
        'chkb53
        '
        Me.chkb53.AutoSize = True
        Me.chkb53.Location = New System.Drawing.Point(357, 229)
        Me.chkb53.Name = "chkb53"
        Me.chkb53.Size = New System.Drawing.Size(66, 17)
        Me.chkb53.TabIndex = 287
        Me.chkb53.Text = "Customs"
        Me.chkb53.UseVisualStyleBackColor = True
        '
        'chkb52
        '
        Me.chkb52.AutoSize = True
        Me.chkb52.Location = New System.Drawing.Point(358, 207)
        Me.chkb52.Name = "chkb52"
        Me.chkb52.Size = New System.Drawing.Size(60, 17)
        Me.chkb52.TabIndex = 286
        Me.chkb52.Text = "Charter"
        Me.chkb52.UseVisualStyleBackColor = True
        '
        'chkb51
        '
        Me.chkb51.AutoSize = True
        Me.chkb51.Location = New System.Drawing.Point(357, 184)
        Me.chkb51.Name = "chkb51"
        Me.chkb51.Size = New System.Drawing.Size(83, 17)
        Me.chkb51.TabIndex = 285
        Me.chkb51.Text = "Hook/Hook"
        Me.chkb51.UseVisualStyleBackColor = True
        '
        'chkb50
        '
        Me.chkb50.AutoSize = True
        Me.chkb50.Location = New System.Drawing.Point(294, 252)
        Me.chkb50.Name = "chkb50"
        Me.chkb50.Size = New System.Drawing.Size(42, 17)
        Me.chkb50.TabIndex = 284
        Me.chkb50.Text = "CIF"
        Me.chkb50.UseVisualStyleBackColor = True
        '
        'chkb49
        '
        Me.chkb49.AutoSize = True
        Me.chkb49.Location = New System.Drawing.Point(294, 228)
        Me.chkb49.Name = "chkb49"
        Me.chkb49.Size = New System.Drawing.Size(64, 17)
        Me.chkb49.TabIndex = 283
        Me.chkb49.Text = "Ex-work"
        Me.chkb49.UseVisualStyleBackColor = True
        '
        'chkb48
        '
        Me.chkb48.AutoSize = True
        Me.chkb48.Location = New System.Drawing.Point(294, 207)
        Me.chkb48.Name = "chkb48"
        Me.chkb48.Size = New System.Drawing.Size(54, 17)
        Me.chkb48.TabIndex = 282
        Me.chkb48.Text = "Truck"
        Me.chkb48.UseVisualStyleBackColor = True
        '
        'chkb47
        '
        Me.chkb47.AutoSize = True
        Me.chkb47.Location = New System.Drawing.Point(294, 184)
        Me.chkb47.Name = "chkb47"
        Me.chkb47.Size = New System.Drawing.Size(45, 17)
        Me.chkb47.TabIndex = 281
        Me.chkb47.Text = "FLT"
        Me.chkb47.UseVisualStyleBackColor = True
        '
        'chkb46
        '
        Me.chkb46.AutoSize = True
        Me.chkb46.Location = New System.Drawing.Point(237, 252)
        Me.chkb46.Name = "chkb46"
        Me.chkb46.Size = New System.Drawing.Size(47, 17)
        Me.chkb46.TabIndex = 280
        Me.chkb46.Text = "CFR"
        Me.chkb46.UseVisualStyleBackColor = True
        '
        'chkb45
        '
        Me.chkb45.AutoSize = True
        Me.chkb45.Location = New System.Drawing.Point(239, 229)
        Me.chkb45.Name = "chkb45"
        Me.chkb45.Size = New System.Drawing.Size(50, 17)
        Me.chkb45.TabIndex = 279
        Me.chkb45.Text = "DDU"
        Me.chkb45.UseVisualStyleBackColor = True
        '
        'chkb44
        '
        Me.chkb44.AutoSize = True
        Me.chkb44.Location = New System.Drawing.Point(239, 207)
        Me.chkb44.Name = "chkb44"
        Me.chkb44.Size = New System.Drawing.Size(45, 17)
        Me.chkb44.TabIndex = 278
        Me.chkb44.Text = "Sea"
        Me.chkb44.UseVisualStyleBackColor = True
        '
        'chkb43
        '
        Me.chkb43.AutoSize = True
        Me.chkb43.Location = New System.Drawing.Point(239, 182)
        Me.chkb43.Name = "chkb43"
        Me.chkb43.Size = New System.Drawing.Size(49, 17)
        Me.chkb43.TabIndex = 277
        Me.chkb43.Text = "LIFO"
        Me.chkb43.UseVisualStyleBackColor = True
        '
        'chkb42
        '
        Me.chkb42.AutoSize = True
        Me.chkb42.Location = New System.Drawing.Point(184, 251)
        Me.chkb42.Name = "chkb42"
        Me.chkb42.Size = New System.Drawing.Size(47, 17)
        Me.chkb42.TabIndex = 276
        Me.chkb42.Text = "FOB"
        Me.chkb42.UseVisualStyleBackColor = True
        '
        'chkb41
        '
        Me.chkb41.AutoSize = True
        Me.chkb41.Location = New System.Drawing.Point(184, 228)
        Me.chkb41.Name = "chkb41"
        Me.chkb41.Size = New System.Drawing.Size(58, 17)
        Me.chkb41.TabIndex = 275
        Me.chkb41.Text = "Freight"
        Me.chkb41.UseVisualStyleBackColor = True
        '
        'chkb40
        '
        Me.chkb40.AutoSize = True
        Me.chkb40.Location = New System.Drawing.Point(184, 206)
        Me.chkb40.Name = "chkb40"
        Me.chkb40.Size = New System.Drawing.Size(38, 17)
        Me.chkb40.TabIndex = 274
        Me.chkb40.Text = "Air"
        Me.chkb40.UseVisualStyleBackColor = True
        '
        'chkb39
        '
        Me.chkb39.AutoSize = True
        Me.chkb39.Location = New System.Drawing.Point(184, 183)
        Me.chkb39.Name = "chkb39"
        Me.chkb39.Size = New System.Drawing.Size(49, 17)
        Me.chkb39.TabIndex = 273
        Me.chkb39.Text = "FILO"
        Me.chkb39.UseVisualStyleBackColor = True
        '
        'chkb38
        '
        Me.chkb38.AutoSize = True
        Me.chkb38.Location = New System.Drawing.Point(117, 252)
        Me.chkb38.Name = "chkb38"
        Me.chkb38.Size = New System.Drawing.Size(51, 17)
        Me.chkb38.TabIndex = 272
        Me.chkb38.Text = "EXW"
        Me.chkb38.UseVisualStyleBackColor = True
        '
        'chkb37
        '
        Me.chkb37.AutoSize = True
        Me.chkb37.Location = New System.Drawing.Point(119, 228)
        Me.chkb37.Name = "chkb37"
        Me.chkb37.Size = New System.Drawing.Size(49, 17)
        Me.chkb37.TabIndex = 271
        Me.chkb37.Text = "DTD"
        Me.chkb37.UseVisualStyleBackColor = True
        '
        'chkb36
        '
        Me.chkb36.AutoSize = True
        Me.chkb36.Location = New System.Drawing.Point(120, 206)
        Me.chkb36.Name = "chkb36"
        Me.chkb36.Size = New System.Drawing.Size(59, 17)
        Me.chkb36.TabIndex = 270
        Me.chkb36.Text = "Courier"
        Me.chkb36.UseVisualStyleBackColor = True
        '
        'chkb35
        '
        Me.chkb35.AutoSize = True
        Me.chkb35.Location = New System.Drawing.Point(120, 182)
        Me.chkb35.Name = "chkb35"
        Me.chkb35.Size = New System.Drawing.Size(48, 17)
        Me.chkb35.TabIndex = 269
        Me.chkb35.Text = "Fiost"
        Me.chkb35.UseVisualStyleBackColor = True
        '
        'txtb31
        '
        Me.txtb31.BackColor = System.Drawing.Color.Beige
        Me.txtb31.Location = New System.Drawing.Point(499, 105)
        Me.txtb31.Name = "txtb31"
        Me.txtb31.Size = New System.Drawing.Size(42, 20)
        Me.txtb31.TabIndex = 265
        '
        'txtb30
        '
        Me.txtb30.BackColor = System.Drawing.Color.Beige
        Me.txtb30.Location = New System.Drawing.Point(499, 82)
        Me.txtb30.Name = "txtb30"
        Me.txtb30.Size = New System.Drawing.Size(42, 20)
        Me.txtb30.TabIndex = 264
        '
        'txtb29
        '
        Me.txtb29.BackColor = System.Drawing.Color.Beige
        Me.txtb29.Location = New System.Drawing.Point(90, 132)
        Me.txtb29.Name = "txtb29"
        Me.txtb29.Size = New System.Drawing.Size(244, 20)
        Me.txtb29.TabIndex = 263
        '
        'txtb28
        '
        Me.txtb28.BackColor = System.Drawing.Color.Beige
        Me.txtb28.Location = New System.Drawing.Point(90, 108)
        Me.txtb28.Name = "txtb28"
        Me.txtb28.Size = New System.Drawing.Size(244, 20)
        Me.txtb28.TabIndex = 262
        '
        'txtb26
        '
        Me.txtb26.BackColor = System.Drawing.Color.Snow
        Me.txtb26.Location = New System.Drawing.Point(804, 43)
        Me.txtb26.Name = "txtb26"
        Me.txtb26.Size = New System.Drawing.Size(77, 20)
        Me.txtb26.TabIndex = 261
        '
        'txtb25
        '
        Me.txtb25.BackColor = System.Drawing.Color.Snow
        Me.txtb25.Location = New System.Drawing.Point(742, 43)
        Me.txtb25.Name = "txtb25"
        Me.txtb25.Size = New System.Drawing.Size(56, 20)
        Me.txtb25.TabIndex = 260
        '
        'txtb24
        '
        Me.txtb24.BackColor = System.Drawing.Color.Snow
        Me.txtb24.Location = New System.Drawing.Point(679, 43)
        Me.txtb24.Name = "txtb24"
        Me.txtb24.Size = New System.Drawing.Size(56, 20)
        Me.txtb24.TabIndex = 259
        '
        'txtb22
        '
        Me.txtb22.BackColor = System.Drawing.Color.Snow
        Me.txtb22.Location = New System.Drawing.Point(617, 43)
        Me.txtb22.Name = "txtb22"
        Me.txtb22.Size = New System.Drawing.Size(56, 20)
        Me.txtb22.TabIndex = 258
        '
        'txtb21
        '
        Me.txtb21.BackColor = System.Drawing.Color.Snow
        Me.txtb21.Location = New System.Drawing.Point(555, 43)
        Me.txtb21.Name = "txtb21"
        Me.txtb21.Size = New System.Drawing.Size(56, 20)
        Me.txtb21.TabIndex = 257
        '
        'txtb20
        '
        Me.txtb20.BackColor = System.Drawing.Color.Snow
        Me.txtb20.Location = New System.Drawing.Point(493, 43)
        Me.txtb20.Name = "txtb20"
        Me.txtb20.Size = New System.Drawing.Size(56, 20)
        Me.txtb20.TabIndex = 256
        '
        'txtb19
        '
        Me.txtb19.BackColor = System.Drawing.Color.Snow
        Me.txtb19.Location = New System.Drawing.Point(432, 43)
        Me.txtb19.Name = "txtb19"
        Me.txtb19.Size = New System.Drawing.Size(56, 20)
        Me.txtb19.TabIndex = 255
        '
        'txtb18
        '
        Me.txtb18.BackColor = System.Drawing.Color.Snow
        Me.txtb18.Location = New System.Drawing.Point(355, 43)
        Me.txtb18.Name = "txtb18"
        Me.txtb18.Size = New System.Drawing.Size(56, 20)
        Me.txtb18.TabIndex = 254
        '
        'txtb17
        '
        Me.txtb17.BackColor = System.Drawing.Color.Snow
        Me.txtb17.Location = New System.Drawing.Point(304, 43)
        Me.txtb17.Name = "txtb17"
        Me.txtb17.Size = New System.Drawing.Size(45, 20)
        Me.txtb17.TabIndex = 253
        '
        'txtb16
        '
        Me.txtb16.BackColor = System.Drawing.Color.Snow
        Me.txtb16.Location = New System.Drawing.Point(256, 43)
        Me.txtb16.Name = "txtb16"
        Me.txtb16.Size = New System.Drawing.Size(43, 20)
        Me.txtb16.TabIndex = 252
        '
        'txtb15
        '
        Me.txtb15.BackColor = System.Drawing.Color.Snow
        Me.txtb15.Location = New System.Drawing.Point(194, 43)
        Me.txtb15.Name = "txtb15"
        Me.txtb15.Size = New System.Drawing.Size(43, 20)
        Me.txtb15.TabIndex = 251
        '
        'txtb14
        '
        Me.txtb14.BackColor = System.Drawing.Color.Snow
        Me.txtb14.Location = New System.Drawing.Point(141, 43)
        Me.txtb14.Name = "txtb14"
        Me.txtb14.Size = New System.Drawing.Size(47, 20)
        Me.txtb14.TabIndex = 250
        '
        'txtb13
        '
        Me.txtb13.BackColor = System.Drawing.Color.Snow
        Me.txtb13.Location = New System.Drawing.Point(91, 43)
        Me.txtb13.Name = "txtb13"
        Me.txtb13.Size = New System.Drawing.Size(48, 20)
        Me.txtb13.TabIndex = 137
        '
        'chkb12
        '
        Me.chkb12.AutoSize = True
        Me.chkb12.Location = New System.Drawing.Point(742, 20)
        Me.chkb12.Name = "chkb12"
        Me.chkb12.Size = New System.Drawing.Size(67, 17)
        Me.chkb12.TabIndex = 249
        Me.chkb12.Text = "40HCFR"
        Me.chkb12.UseVisualStyleBackColor = True
        '
        'chkb11
        '
        Me.chkb11.AutoSize = True
        Me.chkb11.Location = New System.Drawing.Point(684, 22)
        Me.chkb11.Name = "chkb11"
        Me.chkb11.Size = New System.Drawing.Size(52, 17)
        Me.chkb11.TabIndex = 248
        Me.chkb11.Text = "40FR"
        Me.chkb11.UseVisualStyleBackColor = True
        '
        'chkb10
        '
        Me.chkb10.AutoSize = True
        Me.chkb10.Location = New System.Drawing.Point(624, 22)
        Me.chkb10.Name = "chkb10"
        Me.chkb10.Size = New System.Drawing.Size(52, 17)
        Me.chkb10.TabIndex = 247
        Me.chkb10.Text = "20FR"
        Me.chkb10.UseVisualStyleBackColor = True
        '
        'chkb9
        '
        Me.chkb9.AutoSize = True
        Me.chkb9.Location = New System.Drawing.Point(550, 22)
        Me.chkb9.Name = "chkb9"
        Me.chkb9.Size = New System.Drawing.Size(68, 17)
        Me.chkb9.TabIndex = 246
        Me.chkb9.Text = "40HCOT"
        Me.chkb9.UseVisualStyleBackColor = True
        '
        'chkb8
        '
        Me.chkb8.AutoSize = True
        Me.chkb8.Location = New System.Drawing.Point(493, 21)
        Me.chkb8.Name = "chkb8"
        Me.chkb8.Size = New System.Drawing.Size(53, 17)
        Me.chkb8.TabIndex = 245
        Me.chkb8.Text = "40OT"
        Me.chkb8.UseVisualStyleBackColor = True
        '
        'chkb7
        '
        Me.chkb7.AutoSize = True
        Me.chkb7.Location = New System.Drawing.Point(437, 21)
        Me.chkb7.Name = "chkb7"
        Me.chkb7.Size = New System.Drawing.Size(53, 17)
        Me.chkb7.TabIndex = 244
        Me.chkb7.Text = "20OT"
        Me.chkb7.UseVisualStyleBackColor = True
        '
        'chkb6
        '
        Me.chkb6.AutoSize = True
        Me.chkb6.Location = New System.Drawing.Point(355, 21)
        Me.chkb6.Name = "chkb6"
        Me.chkb6.Size = New System.Drawing.Size(67, 17)
        Me.chkb6.TabIndex = 243
        Me.chkb6.Text = "40HCRF"
        Me.chkb6.UseVisualStyleBackColor = True
        '
        'chkb5
        '
        Me.chkb5.AutoSize = True
        Me.chkb5.Location = New System.Drawing.Point(306, 22)
        Me.chkb5.Name = "chkb5"
        Me.chkb5.Size = New System.Drawing.Size(52, 17)
        Me.chkb5.TabIndex = 242
        Me.chkb5.Text = "40RF"
        Me.chkb5.UseVisualStyleBackColor = True
        '
        'chkb4
        '
        Me.chkb4.AutoSize = True
        Me.chkb4.Location = New System.Drawing.Point(256, 21)
        Me.chkb4.Name = "chkb4"
        Me.chkb4.Size = New System.Drawing.Size(52, 17)
        Me.chkb4.TabIndex = 241
        Me.chkb4.Text = "20RF"
        Me.chkb4.UseVisualStyleBackColor = True
        '
        'chkb3
        '
        Me.chkb3.AutoSize = True
        Me.chkb3.Location = New System.Drawing.Point(194, 21)
        Me.chkb3.Name = "chkb3"
        Me.chkb3.Size = New System.Drawing.Size(53, 17)
        Me.chkb3.TabIndex = 240
        Me.chkb3.Text = "40HC"
        Me.chkb3.UseVisualStyleBackColor = True
        '
        'chkb2
        '
        Me.chkb2.AutoSize = True
        Me.chkb2.Location = New System.Drawing.Point(145, 21)
        Me.chkb2.Name = "chkb2"
        Me.chkb2.Size = New System.Drawing.Size(53, 17)
        Me.chkb2.TabIndex = 239
        Me.chkb2.Text = "40DC"
        Me.chkb2.UseVisualStyleBackColor = True
        '
        'chkb1
        '
        Me.chkb1.AutoSize = True
        Me.chkb1.Location = New System.Drawing.Point(95, 21)
        Me.chkb1.Name = "chkb1"
        Me.chkb1.Size = New System.Drawing.Size(53, 17)
        Me.chkb1.TabIndex = 238
        Me.chkb1.Text = "20DC"
        Me.chkb1.UseVisualStyleBackColor = True
        '
        'CHKB54
        '
        Me.CHKB54.AutoSize = True
        Me.CHKB54.Location = New System.Drawing.Point(357, 252)
        Me.CHKB54.Name = "CHKB54"
        Me.CHKB54.Size = New System.Drawing.Size(50, 17)
        Me.CHKB54.TabIndex = 236
        Me.CHKB54.Text = "DDU"
        Me.CHKB54.UseVisualStyleBackColor = True
        '
        'TXTB27
        '
        Me.TXTB27.BackColor = System.Drawing.Color.Beige
        Me.TXTB27.Location = New System.Drawing.Point(90, 85)
        Me.TXTB27.Name = "TXTB27"
        Me.TXTB27.Size = New System.Drawing.Size(244, 20)
        Me.TXTB27.TabIndex = 234
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(461, 184)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 13)
        Me.Label144.TabIndex = 212
        Me.Label144.Tag = "3"
        Me.Label144.Text = "bss :"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(819, 23)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(31, 13)
        Me.Label156.TabIndex = 181
        Me.Label156.Tag = "3"
        Me.Label156.Text = "Total"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(9, 22)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(26, 13)
        Me.Label143.TabIndex = 168
        Me.Label143.Tag = "3"
        Me.Label143.Text = "FCL"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(409, 132)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(33, 13)
        Me.Label171.TabIndex = 167
        Me.Label171.Tag = "3"
        Me.Label171.Text = "Style:"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(643, 107)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(40, 13)
        Me.Label170.TabIndex = 165
        Me.Label170.Tag = "3"
        Me.Label170.Text = "mt/day"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(547, 108)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(29, 13)
        Me.Label169.TabIndex = 163
        Me.Label169.Tag = "3"
        Me.Label169.Text = "days"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(409, 110)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(79, 13)
        Me.Label168.TabIndex = 161
        Me.Label168.Tag = "3"
        Me.Label168.Text = "Discharge rate:"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(643, 85)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(40, 13)
        Me.Label167.TabIndex = 159
        Me.Label167.Tag = "3"
        Me.Label167.Text = "mt/day"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(547, 88)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(29, 13)
        Me.Label166.TabIndex = 157
        Me.Label166.Tag = "3"
        Me.Label166.Text = "days"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(409, 88)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(55, 13)
        Me.Label165.TabIndex = 155
        Me.Label165.Tag = "3"
        Me.Label165.Text = "Load rate:"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(16, 252)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(53, 13)
        Me.Label164.TabIndex = 153
        Me.Label164.Tag = "3"
        Me.Label164.Text = "Incoterms"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(16, 230)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(77, 13)
        Me.Label163.TabIndex = 152
        Me.Label163.Tag = "3"
        Me.Label163.Text = "Service Inquiry"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(16, 207)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(60, 13)
        Me.Label162.TabIndex = 151
        Me.Label162.Tag = "3"
        Me.Label162.Text = "Main Trans"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(16, 183)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(42, 13)
        Me.Label161.TabIndex = 150
        Me.Label161.Tag = "3"
        Me.Label161.Text = "Frt term"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(5, 132)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(42, 13)
        Me.Label160.TabIndex = 149
        Me.Label160.Tag = "3"
        Me.Label160.Text = "Laycan"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(5, 110)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(30, 13)
        Me.Label159.TabIndex = 148
        Me.Label159.Tag = "3"
        Me.Label159.Text = "POD"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(5, 88)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(28, 13)
        Me.Label158.TabIndex = 147
        Me.Label158.Tag = "3"
        Me.Label158.Text = "POL"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(10, 46)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(25, 13)
        Me.Label157.TabIndex = 135
        Me.Label157.Tag = "3"
        Me.Label157.Text = "Q'ty"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.CHKC12)
        Me.TabPage7.Controls.Add(Me.chkc11)
        Me.TabPage7.Controls.Add(Me.chkc10)
        Me.TabPage7.Controls.Add(Me.chkc9)
        Me.TabPage7.Controls.Add(Me.chkc8)
        Me.TabPage7.Controls.Add(Me.chkc7)
        Me.TabPage7.Controls.Add(Me.chkc6)
        Me.TabPage7.Controls.Add(Me.chkc5)
        Me.TabPage7.Controls.Add(Me.chkc4)
        Me.TabPage7.Controls.Add(Me.chkc3)
        Me.TabPage7.Controls.Add(Me.chkc2)
        Me.TabPage7.Controls.Add(Me.chkc1)
        Me.TabPage7.Controls.Add(Me.GroupBox12)
        Me.TabPage7.Controls.Add(Me.GroupBox11)
        Me.TabPage7.Controls.Add(Me.GroupBox10)
        Me.TabPage7.Controls.Add(Me.Label149)
        Me.TabPage7.Controls.Add(Me.Label148)
        Me.TabPage7.Controls.Add(Me.Label147)
        Me.TabPage7.Controls.Add(Me.Label146)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1174, 311)
        Me.TabPage7.TabIndex = 11
        Me.TabPage7.Text = "ICM Courier"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'CHKC12
        '
        Me.CHKC12.AutoSize = True
        Me.CHKC12.Location = New System.Drawing.Point(390, 63)
        Me.CHKC12.Name = "CHKC12"
        Me.CHKC12.Size = New System.Drawing.Size(96, 17)
        Me.CHKC12.TabIndex = 254
        Me.CHKC12.Text = "FEDEX-IMP-IP"
        Me.CHKC12.UseVisualStyleBackColor = True
        '
        'chkc11
        '
        Me.chkc11.AutoSize = True
        Me.chkc11.Location = New System.Drawing.Point(390, 40)
        Me.chkc11.Name = "chkc11"
        Me.chkc11.Size = New System.Drawing.Size(83, 17)
        Me.chkc11.TabIndex = 253
        Me.chkc11.Text = "TNT-IMP-IP"
        Me.chkc11.UseVisualStyleBackColor = True
        '
        'chkc10
        '
        Me.chkc10.AutoSize = True
        Me.chkc10.Location = New System.Drawing.Point(280, 63)
        Me.chkc10.Name = "chkc10"
        Me.chkc10.Size = New System.Drawing.Size(96, 17)
        Me.chkc10.TabIndex = 252
        Me.chkc10.Text = "FEDEX-IMP-IE"
        Me.chkc10.UseVisualStyleBackColor = True
        '
        'chkc9
        '
        Me.chkc9.AutoSize = True
        Me.chkc9.Location = New System.Drawing.Point(280, 40)
        Me.chkc9.Name = "chkc9"
        Me.chkc9.Size = New System.Drawing.Size(83, 17)
        Me.chkc9.TabIndex = 251
        Me.chkc9.Text = "TNT-IMP-IE"
        Me.chkc9.UseVisualStyleBackColor = True
        '
        'chkc8
        '
        Me.chkc8.AutoSize = True
        Me.chkc8.Location = New System.Drawing.Point(173, 88)
        Me.chkc8.Name = "chkc8"
        Me.chkc8.Size = New System.Drawing.Size(85, 17)
        Me.chkc8.TabIndex = 250
        Me.chkc8.Text = "UPS-EXP-IP"
        Me.chkc8.UseVisualStyleBackColor = True
        '
        'chkc7
        '
        Me.chkc7.AutoSize = True
        Me.chkc7.Location = New System.Drawing.Point(173, 65)
        Me.chkc7.Name = "chkc7"
        Me.chkc7.Size = New System.Drawing.Size(98, 17)
        Me.chkc7.TabIndex = 249
        Me.chkc7.Text = "FEDEX-EXP-IP"
        Me.chkc7.UseVisualStyleBackColor = True
        '
        'chkc6
        '
        Me.chkc6.AutoSize = True
        Me.chkc6.Location = New System.Drawing.Point(173, 42)
        Me.chkc6.Name = "chkc6"
        Me.chkc6.Size = New System.Drawing.Size(85, 17)
        Me.chkc6.TabIndex = 248
        Me.chkc6.Text = "TNT-EXP-IP"
        Me.chkc6.UseVisualStyleBackColor = True
        '
        'chkc5
        '
        Me.chkc5.AutoSize = True
        Me.chkc5.Location = New System.Drawing.Point(173, 20)
        Me.chkc5.Name = "chkc5"
        Me.chkc5.Size = New System.Drawing.Size(70, 17)
        Me.chkc5.TabIndex = 246
        Me.chkc5.Text = "DHL-IMP"
        Me.chkc5.UseVisualStyleBackColor = True
        '
        'chkc4
        '
        Me.chkc4.AutoSize = True
        Me.chkc4.Location = New System.Drawing.Point(67, 88)
        Me.chkc4.Name = "chkc4"
        Me.chkc4.Size = New System.Drawing.Size(85, 17)
        Me.chkc4.TabIndex = 245
        Me.chkc4.Text = "UPS-EXP-IE"
        Me.chkc4.UseVisualStyleBackColor = True
        '
        'chkc3
        '
        Me.chkc3.AutoSize = True
        Me.chkc3.Location = New System.Drawing.Point(67, 65)
        Me.chkc3.Name = "chkc3"
        Me.chkc3.Size = New System.Drawing.Size(98, 17)
        Me.chkc3.TabIndex = 244
        Me.chkc3.Text = "FEDEX-EXP-IE"
        Me.chkc3.UseVisualStyleBackColor = True
        '
        'chkc2
        '
        Me.chkc2.AutoSize = True
        Me.chkc2.Location = New System.Drawing.Point(67, 42)
        Me.chkc2.Name = "chkc2"
        Me.chkc2.Size = New System.Drawing.Size(85, 17)
        Me.chkc2.TabIndex = 243
        Me.chkc2.Text = "TNT-EXP-IE"
        Me.chkc2.UseVisualStyleBackColor = True
        '
        'chkc1
        '
        Me.chkc1.AutoSize = True
        Me.chkc1.Location = New System.Drawing.Point(67, 20)
        Me.chkc1.Name = "chkc1"
        Me.chkc1.Size = New System.Drawing.Size(72, 17)
        Me.chkc1.TabIndex = 242
        Me.chkc1.Text = "DHL-EXP"
        Me.chkc1.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txtc19)
        Me.GroupBox12.Controls.Add(Me.txtc18)
        Me.GroupBox12.Controls.Add(Me.Label174)
        Me.GroupBox12.Controls.Add(Me.Label175)
        Me.GroupBox12.Location = New System.Drawing.Point(524, 121)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(220, 74)
        Me.GroupBox12.TabIndex = 240
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Selling price"
        '
        'txtc19
        '
        Me.txtc19.Location = New System.Drawing.Point(109, 42)
        Me.txtc19.Name = "txtc19"
        Me.txtc19.Size = New System.Drawing.Size(88, 20)
        Me.txtc19.TabIndex = 239
        '
        'txtc18
        '
        Me.txtc18.Location = New System.Drawing.Point(6, 42)
        Me.txtc18.Name = "txtc18"
        Me.txtc18.Size = New System.Drawing.Size(94, 20)
        Me.txtc18.TabIndex = 238
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(6, 23)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(52, 13)
        Me.Label174.TabIndex = 228
        Me.Label174.Tag = "3"
        Me.Label174.Text = "Unit price"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(106, 23)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(43, 13)
        Me.Label175.TabIndex = 229
        Me.Label175.Tag = "3"
        Me.Label175.Text = "Amount"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtc17)
        Me.GroupBox11.Controls.Add(Me.txtc16)
        Me.GroupBox11.Controls.Add(Me.Label172)
        Me.GroupBox11.Controls.Add(Me.Label173)
        Me.GroupBox11.Location = New System.Drawing.Point(312, 119)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(206, 76)
        Me.GroupBox11.TabIndex = 239
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Costbase"
        '
        'txtc17
        '
        Me.txtc17.Location = New System.Drawing.Point(100, 44)
        Me.txtc17.Name = "txtc17"
        Me.txtc17.Size = New System.Drawing.Size(100, 20)
        Me.txtc17.TabIndex = 236
        '
        'txtc16
        '
        Me.txtc16.Location = New System.Drawing.Point(6, 44)
        Me.txtc16.Name = "txtc16"
        Me.txtc16.Size = New System.Drawing.Size(89, 20)
        Me.txtc16.TabIndex = 235
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(3, 25)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(52, 13)
        Me.Label172.TabIndex = 226
        Me.Label172.Tag = "3"
        Me.Label172.Text = "Unit price"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(98, 28)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(43, 13)
        Me.Label173.TabIndex = 227
        Me.Label173.Tag = "3"
        Me.Label173.Text = "Amount"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtc15)
        Me.GroupBox10.Controls.Add(Me.txtc14)
        Me.GroupBox10.Controls.Add(Me.txtc13)
        Me.GroupBox10.Controls.Add(Me.Label153)
        Me.GroupBox10.Controls.Add(Me.Label154)
        Me.GroupBox10.Controls.Add(Me.Label155)
        Me.GroupBox10.Location = New System.Drawing.Point(9, 121)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(287, 74)
        Me.GroupBox10.TabIndex = 238
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Decription"
        '
        'txtc15
        '
        Me.txtc15.Location = New System.Drawing.Point(221, 42)
        Me.txtc15.Name = "txtc15"
        Me.txtc15.Size = New System.Drawing.Size(57, 20)
        Me.txtc15.TabIndex = 235
        '
        'txtc14
        '
        Me.txtc14.Location = New System.Drawing.Point(153, 42)
        Me.txtc14.Name = "txtc14"
        Me.txtc14.Size = New System.Drawing.Size(62, 20)
        Me.txtc14.TabIndex = 234
        '
        'txtc13
        '
        Me.txtc13.Location = New System.Drawing.Point(17, 42)
        Me.txtc13.Name = "txtc13"
        Me.txtc13.Size = New System.Drawing.Size(130, 20)
        Me.txtc13.TabIndex = 233
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(14, 23)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(43, 13)
        Me.Label153.TabIndex = 223
        Me.Label153.Tag = "3"
        Me.Label153.Text = "Service"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(150, 23)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(26, 13)
        Me.Label154.TabIndex = 224
        Me.Label154.Tag = "3"
        Me.Label154.Text = "Unit"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(218, 23)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(46, 13)
        Me.Label155.TabIndex = 225
        Me.Label155.Tag = "3"
        Me.Label155.Text = "Quantity"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(6, 90)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(35, 13)
        Me.Label149.TabIndex = 158
        Me.Label149.Tag = "3"
        Me.Label149.Text = "UPS :"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(6, 66)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(48, 13)
        Me.Label148.TabIndex = 157
        Me.Label148.Tag = "3"
        Me.Label148.Text = "FEDEX :"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(6, 44)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(35, 13)
        Me.Label147.TabIndex = 156
        Me.Label147.Tag = "3"
        Me.Label147.Text = "TNT :"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(6, 21)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(35, 13)
        Me.Label146.TabIndex = 155
        Me.Label146.Tag = "3"
        Me.Label146.Text = "DHL :"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.txtd12)
        Me.TabPage8.Controls.Add(Me.txtd11)
        Me.TabPage8.Controls.Add(Me.txtd10)
        Me.TabPage8.Controls.Add(Me.txtd9)
        Me.TabPage8.Controls.Add(Me.txtd8)
        Me.TabPage8.Controls.Add(Me.txtd7)
        Me.TabPage8.Controls.Add(Me.txtd6)
        Me.TabPage8.Controls.Add(Me.txtd5)
        Me.TabPage8.Controls.Add(Me.txtd4)
        Me.TabPage8.Controls.Add(Me.txtd3)
        Me.TabPage8.Controls.Add(Me.txtd2)
        Me.TabPage8.Controls.Add(Me.txtd1)
        Me.TabPage8.Controls.Add(Me.txtd54)
        Me.TabPage8.Controls.Add(Me.Label150)
        Me.TabPage8.Controls.Add(Me.txtd45)
        Me.TabPage8.Controls.Add(Me.txtd36)
        Me.TabPage8.Controls.Add(Me.txtd27)
        Me.TabPage8.Controls.Add(Me.txtd18)
        Me.TabPage8.Controls.Add(Me.Label145)
        Me.TabPage8.Controls.Add(Me.txtd53)
        Me.TabPage8.Controls.Add(Me.txtd44)
        Me.TabPage8.Controls.Add(Me.txtd35)
        Me.TabPage8.Controls.Add(Me.txtd26)
        Me.TabPage8.Controls.Add(Me.txtd17)
        Me.TabPage8.Controls.Add(Me.Label126)
        Me.TabPage8.Controls.Add(Me.txtd52)
        Me.TabPage8.Controls.Add(Me.txtd43)
        Me.TabPage8.Controls.Add(Me.txtd34)
        Me.TabPage8.Controls.Add(Me.txtd25)
        Me.TabPage8.Controls.Add(Me.txtd16)
        Me.TabPage8.Controls.Add(Me.txtd51)
        Me.TabPage8.Controls.Add(Me.txtd42)
        Me.TabPage8.Controls.Add(Me.txtd33)
        Me.TabPage8.Controls.Add(Me.txtd24)
        Me.TabPage8.Controls.Add(Me.txtd15)
        Me.TabPage8.Controls.Add(Me.txtd50)
        Me.TabPage8.Controls.Add(Me.txtd41)
        Me.TabPage8.Controls.Add(Me.txtd32)
        Me.TabPage8.Controls.Add(Me.txtd23)
        Me.TabPage8.Controls.Add(Me.txtd14)
        Me.TabPage8.Controls.Add(Me.txtd49)
        Me.TabPage8.Controls.Add(Me.txtd40)
        Me.TabPage8.Controls.Add(Me.txtd31)
        Me.TabPage8.Controls.Add(Me.txtd22)
        Me.TabPage8.Controls.Add(Me.txtd13)
        Me.TabPage8.Controls.Add(Me.txtd48)
        Me.TabPage8.Controls.Add(Me.txtd39)
        Me.TabPage8.Controls.Add(Me.txtd30)
        Me.TabPage8.Controls.Add(Me.txtd21)
        Me.TabPage8.Controls.Add(Me.txtd47)
        Me.TabPage8.Controls.Add(Me.txtd38)
        Me.TabPage8.Controls.Add(Me.txtd29)
        Me.TabPage8.Controls.Add(Me.txtd20)
        Me.TabPage8.Controls.Add(Me.Label191)
        Me.TabPage8.Controls.Add(Me.Label190)
        Me.TabPage8.Controls.Add(Me.Label189)
        Me.TabPage8.Controls.Add(Me.Label188)
        Me.TabPage8.Controls.Add(Me.Label187)
        Me.TabPage8.Controls.Add(Me.txtd46)
        Me.TabPage8.Controls.Add(Me.txtd37)
        Me.TabPage8.Controls.Add(Me.txtd28)
        Me.TabPage8.Controls.Add(Me.txtd19)
        Me.TabPage8.Controls.Add(Me.Label186)
        Me.TabPage8.Controls.Add(Me.Label185)
        Me.TabPage8.Controls.Add(Me.Label184)
        Me.TabPage8.Controls.Add(Me.Label183)
        Me.TabPage8.Controls.Add(Me.Label182)
        Me.TabPage8.Controls.Add(Me.Label181)
        Me.TabPage8.Controls.Add(Me.Label180)
        Me.TabPage8.Controls.Add(Me.Label179)
        Me.TabPage8.Controls.Add(Me.Label178)
        Me.TabPage8.Controls.Add(Me.Label177)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1174, 311)
        Me.TabPage8.TabIndex = 12
        Me.TabPage8.Text = "Air freight && Sea freight"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'txtd12
        '
        Me.txtd12.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd12.Location = New System.Drawing.Point(217, 92)
        Me.txtd12.Name = "txtd12"
        Me.txtd12.Size = New System.Drawing.Size(78, 20)
        Me.txtd12.TabIndex = 748
        '
        'txtd11
        '
        Me.txtd11.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd11.Location = New System.Drawing.Point(217, 69)
        Me.txtd11.Name = "txtd11"
        Me.txtd11.Size = New System.Drawing.Size(78, 20)
        Me.txtd11.TabIndex = 747
        '
        'txtd10
        '
        Me.txtd10.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd10.Location = New System.Drawing.Point(217, 47)
        Me.txtd10.Name = "txtd10"
        Me.txtd10.Size = New System.Drawing.Size(78, 20)
        Me.txtd10.TabIndex = 746
        '
        'txtd9
        '
        Me.txtd9.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd9.Location = New System.Drawing.Point(139, 240)
        Me.txtd9.Name = "txtd9"
        Me.txtd9.Size = New System.Drawing.Size(72, 20)
        Me.txtd9.TabIndex = 745
        '
        'txtd8
        '
        Me.txtd8.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd8.Location = New System.Drawing.Point(139, 214)
        Me.txtd8.Name = "txtd8"
        Me.txtd8.Size = New System.Drawing.Size(72, 20)
        Me.txtd8.TabIndex = 744
        '
        'txtd7
        '
        Me.txtd7.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd7.Location = New System.Drawing.Point(139, 188)
        Me.txtd7.Name = "txtd7"
        Me.txtd7.Size = New System.Drawing.Size(72, 20)
        Me.txtd7.TabIndex = 743
        '
        'txtd6
        '
        Me.txtd6.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd6.Location = New System.Drawing.Point(139, 162)
        Me.txtd6.Name = "txtd6"
        Me.txtd6.Size = New System.Drawing.Size(72, 20)
        Me.txtd6.TabIndex = 742
        '
        'txtd5
        '
        Me.txtd5.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd5.Location = New System.Drawing.Point(139, 139)
        Me.txtd5.Name = "txtd5"
        Me.txtd5.Size = New System.Drawing.Size(72, 20)
        Me.txtd5.TabIndex = 741
        '
        'txtd4
        '
        Me.txtd4.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd4.Location = New System.Drawing.Point(139, 116)
        Me.txtd4.Name = "txtd4"
        Me.txtd4.Size = New System.Drawing.Size(72, 20)
        Me.txtd4.TabIndex = 740
        '
        'txtd3
        '
        Me.txtd3.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd3.Location = New System.Drawing.Point(139, 92)
        Me.txtd3.Name = "txtd3"
        Me.txtd3.Size = New System.Drawing.Size(72, 20)
        Me.txtd3.TabIndex = 739
        '
        'txtd2
        '
        Me.txtd2.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd2.Location = New System.Drawing.Point(139, 69)
        Me.txtd2.Name = "txtd2"
        Me.txtd2.Size = New System.Drawing.Size(72, 20)
        Me.txtd2.TabIndex = 738
        '
        'txtd1
        '
        Me.txtd1.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd1.Location = New System.Drawing.Point(139, 47)
        Me.txtd1.Name = "txtd1"
        Me.txtd1.Size = New System.Drawing.Size(72, 20)
        Me.txtd1.TabIndex = 737
        '
        'txtd54
        '
        Me.txtd54.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd54.Location = New System.Drawing.Point(621, 240)
        Me.txtd54.Name = "txtd54"
        Me.txtd54.Size = New System.Drawing.Size(79, 20)
        Me.txtd54.TabIndex = 736
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(25, 243)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(98, 13)
        Me.Label150.TabIndex = 735
        Me.Label150.Tag = "3"
        Me.Label150.Text = "Custom clearance :"
        '
        'txtd45
        '
        Me.txtd45.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd45.Location = New System.Drawing.Point(485, 240)
        Me.txtd45.Name = "txtd45"
        Me.txtd45.Size = New System.Drawing.Size(130, 20)
        Me.txtd45.TabIndex = 734
        '
        'txtd36
        '
        Me.txtd36.BackColor = System.Drawing.Color.Beige
        Me.txtd36.Location = New System.Drawing.Point(395, 240)
        Me.txtd36.Name = "txtd36"
        Me.txtd36.Size = New System.Drawing.Size(84, 20)
        Me.txtd36.TabIndex = 733
        '
        'txtd27
        '
        Me.txtd27.BackColor = System.Drawing.Color.Beige
        Me.txtd27.Location = New System.Drawing.Point(301, 240)
        Me.txtd27.Name = "txtd27"
        Me.txtd27.Size = New System.Drawing.Size(88, 20)
        Me.txtd27.TabIndex = 732
        '
        'txtd18
        '
        Me.txtd18.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd18.Location = New System.Drawing.Point(217, 240)
        Me.txtd18.Name = "txtd18"
        Me.txtd18.Size = New System.Drawing.Size(78, 20)
        Me.txtd18.TabIndex = 731
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(25, 217)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(107, 13)
        Me.Label145.TabIndex = 730
        Me.Label145.Tag = "3"
        Me.Label145.Text = "Destination charges :"
        '
        'txtd53
        '
        Me.txtd53.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd53.Location = New System.Drawing.Point(621, 214)
        Me.txtd53.Name = "txtd53"
        Me.txtd53.Size = New System.Drawing.Size(79, 20)
        Me.txtd53.TabIndex = 729
        '
        'txtd44
        '
        Me.txtd44.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd44.Location = New System.Drawing.Point(485, 214)
        Me.txtd44.Name = "txtd44"
        Me.txtd44.Size = New System.Drawing.Size(130, 20)
        Me.txtd44.TabIndex = 728
        '
        'txtd35
        '
        Me.txtd35.BackColor = System.Drawing.Color.Beige
        Me.txtd35.Location = New System.Drawing.Point(395, 214)
        Me.txtd35.Name = "txtd35"
        Me.txtd35.Size = New System.Drawing.Size(84, 20)
        Me.txtd35.TabIndex = 727
        '
        'txtd26
        '
        Me.txtd26.BackColor = System.Drawing.Color.Beige
        Me.txtd26.Location = New System.Drawing.Point(301, 214)
        Me.txtd26.Name = "txtd26"
        Me.txtd26.Size = New System.Drawing.Size(88, 20)
        Me.txtd26.TabIndex = 726
        '
        'txtd17
        '
        Me.txtd17.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd17.Location = New System.Drawing.Point(217, 214)
        Me.txtd17.Name = "txtd17"
        Me.txtd17.Size = New System.Drawing.Size(78, 20)
        Me.txtd17.TabIndex = 725
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(25, 191)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(32, 13)
        Me.Label126.TabIndex = 724
        Me.Label126.Tag = "3"
        Me.Label126.Text = "Sub :"
        '
        'txtd52
        '
        Me.txtd52.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd52.Location = New System.Drawing.Point(621, 188)
        Me.txtd52.Name = "txtd52"
        Me.txtd52.Size = New System.Drawing.Size(79, 20)
        Me.txtd52.TabIndex = 723
        '
        'txtd43
        '
        Me.txtd43.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd43.Location = New System.Drawing.Point(485, 188)
        Me.txtd43.Name = "txtd43"
        Me.txtd43.Size = New System.Drawing.Size(130, 20)
        Me.txtd43.TabIndex = 722
        '
        'txtd34
        '
        Me.txtd34.BackColor = System.Drawing.Color.Beige
        Me.txtd34.Location = New System.Drawing.Point(395, 188)
        Me.txtd34.Name = "txtd34"
        Me.txtd34.Size = New System.Drawing.Size(84, 20)
        Me.txtd34.TabIndex = 721
        '
        'txtd25
        '
        Me.txtd25.BackColor = System.Drawing.Color.Beige
        Me.txtd25.Location = New System.Drawing.Point(301, 188)
        Me.txtd25.Name = "txtd25"
        Me.txtd25.Size = New System.Drawing.Size(88, 20)
        Me.txtd25.TabIndex = 720
        '
        'txtd16
        '
        Me.txtd16.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd16.Location = New System.Drawing.Point(217, 188)
        Me.txtd16.Name = "txtd16"
        Me.txtd16.Size = New System.Drawing.Size(78, 20)
        Me.txtd16.TabIndex = 719
        '
        'txtd51
        '
        Me.txtd51.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd51.Location = New System.Drawing.Point(621, 162)
        Me.txtd51.Name = "txtd51"
        Me.txtd51.Size = New System.Drawing.Size(79, 20)
        Me.txtd51.TabIndex = 718
        '
        'txtd42
        '
        Me.txtd42.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd42.Location = New System.Drawing.Point(485, 162)
        Me.txtd42.Name = "txtd42"
        Me.txtd42.Size = New System.Drawing.Size(130, 20)
        Me.txtd42.TabIndex = 717
        '
        'txtd33
        '
        Me.txtd33.BackColor = System.Drawing.Color.Beige
        Me.txtd33.Location = New System.Drawing.Point(395, 162)
        Me.txtd33.Name = "txtd33"
        Me.txtd33.Size = New System.Drawing.Size(84, 20)
        Me.txtd33.TabIndex = 716
        '
        'txtd24
        '
        Me.txtd24.BackColor = System.Drawing.Color.Beige
        Me.txtd24.Location = New System.Drawing.Point(301, 162)
        Me.txtd24.Name = "txtd24"
        Me.txtd24.Size = New System.Drawing.Size(88, 20)
        Me.txtd24.TabIndex = 715
        '
        'txtd15
        '
        Me.txtd15.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd15.Location = New System.Drawing.Point(217, 162)
        Me.txtd15.Name = "txtd15"
        Me.txtd15.Size = New System.Drawing.Size(78, 20)
        Me.txtd15.TabIndex = 714
        '
        'txtd50
        '
        Me.txtd50.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd50.Location = New System.Drawing.Point(621, 139)
        Me.txtd50.Name = "txtd50"
        Me.txtd50.Size = New System.Drawing.Size(79, 20)
        Me.txtd50.TabIndex = 713
        '
        'txtd41
        '
        Me.txtd41.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd41.Location = New System.Drawing.Point(485, 139)
        Me.txtd41.Name = "txtd41"
        Me.txtd41.Size = New System.Drawing.Size(130, 20)
        Me.txtd41.TabIndex = 712
        '
        'txtd32
        '
        Me.txtd32.BackColor = System.Drawing.Color.Beige
        Me.txtd32.Location = New System.Drawing.Point(395, 139)
        Me.txtd32.Name = "txtd32"
        Me.txtd32.Size = New System.Drawing.Size(84, 20)
        Me.txtd32.TabIndex = 711
        '
        'txtd23
        '
        Me.txtd23.BackColor = System.Drawing.Color.Beige
        Me.txtd23.Location = New System.Drawing.Point(301, 139)
        Me.txtd23.Name = "txtd23"
        Me.txtd23.Size = New System.Drawing.Size(88, 20)
        Me.txtd23.TabIndex = 710
        '
        'txtd14
        '
        Me.txtd14.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd14.Location = New System.Drawing.Point(217, 139)
        Me.txtd14.Name = "txtd14"
        Me.txtd14.Size = New System.Drawing.Size(78, 20)
        Me.txtd14.TabIndex = 709
        '
        'txtd49
        '
        Me.txtd49.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd49.Location = New System.Drawing.Point(621, 116)
        Me.txtd49.Name = "txtd49"
        Me.txtd49.Size = New System.Drawing.Size(79, 20)
        Me.txtd49.TabIndex = 708
        '
        'txtd40
        '
        Me.txtd40.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd40.Location = New System.Drawing.Point(485, 116)
        Me.txtd40.Name = "txtd40"
        Me.txtd40.Size = New System.Drawing.Size(130, 20)
        Me.txtd40.TabIndex = 707
        '
        'txtd31
        '
        Me.txtd31.BackColor = System.Drawing.Color.Beige
        Me.txtd31.Location = New System.Drawing.Point(395, 116)
        Me.txtd31.Name = "txtd31"
        Me.txtd31.Size = New System.Drawing.Size(84, 20)
        Me.txtd31.TabIndex = 706
        '
        'txtd22
        '
        Me.txtd22.BackColor = System.Drawing.Color.Beige
        Me.txtd22.Location = New System.Drawing.Point(301, 116)
        Me.txtd22.Name = "txtd22"
        Me.txtd22.Size = New System.Drawing.Size(88, 20)
        Me.txtd22.TabIndex = 705
        '
        'txtd13
        '
        Me.txtd13.BackColor = System.Drawing.Color.SkyBlue
        Me.txtd13.Location = New System.Drawing.Point(217, 116)
        Me.txtd13.Name = "txtd13"
        Me.txtd13.Size = New System.Drawing.Size(78, 20)
        Me.txtd13.TabIndex = 704
        '
        'txtd48
        '
        Me.txtd48.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd48.Location = New System.Drawing.Point(621, 92)
        Me.txtd48.Name = "txtd48"
        Me.txtd48.Size = New System.Drawing.Size(79, 20)
        Me.txtd48.TabIndex = 703
        '
        'txtd39
        '
        Me.txtd39.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd39.Location = New System.Drawing.Point(485, 92)
        Me.txtd39.Name = "txtd39"
        Me.txtd39.Size = New System.Drawing.Size(130, 20)
        Me.txtd39.TabIndex = 702
        '
        'txtd30
        '
        Me.txtd30.BackColor = System.Drawing.Color.Beige
        Me.txtd30.Location = New System.Drawing.Point(395, 92)
        Me.txtd30.Name = "txtd30"
        Me.txtd30.Size = New System.Drawing.Size(84, 20)
        Me.txtd30.TabIndex = 701
        '
        'txtd21
        '
        Me.txtd21.BackColor = System.Drawing.Color.Beige
        Me.txtd21.Location = New System.Drawing.Point(301, 92)
        Me.txtd21.Name = "txtd21"
        Me.txtd21.Size = New System.Drawing.Size(88, 20)
        Me.txtd21.TabIndex = 700
        '
        'txtd47
        '
        Me.txtd47.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd47.Location = New System.Drawing.Point(621, 69)
        Me.txtd47.Name = "txtd47"
        Me.txtd47.Size = New System.Drawing.Size(79, 20)
        Me.txtd47.TabIndex = 699
        '
        'txtd38
        '
        Me.txtd38.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd38.Location = New System.Drawing.Point(485, 69)
        Me.txtd38.Name = "txtd38"
        Me.txtd38.Size = New System.Drawing.Size(130, 20)
        Me.txtd38.TabIndex = 698
        '
        'txtd29
        '
        Me.txtd29.BackColor = System.Drawing.Color.Beige
        Me.txtd29.Location = New System.Drawing.Point(395, 69)
        Me.txtd29.Name = "txtd29"
        Me.txtd29.Size = New System.Drawing.Size(84, 20)
        Me.txtd29.TabIndex = 697
        '
        'txtd20
        '
        Me.txtd20.BackColor = System.Drawing.Color.Beige
        Me.txtd20.Location = New System.Drawing.Point(301, 69)
        Me.txtd20.Name = "txtd20"
        Me.txtd20.Size = New System.Drawing.Size(88, 20)
        Me.txtd20.TabIndex = 696
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(24, 165)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(45, 13)
        Me.Label191.TabIndex = 695
        Me.Label191.Tag = "3"
        Me.Label191.Text = "Freight :"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(24, 142)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(32, 13)
        Me.Label190.TabIndex = 694
        Me.Label190.Tag = "3"
        Me.Label190.Text = "Sub :"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(24, 119)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(76, 13)
        Me.Label189.TabIndex = 693
        Me.Label189.Tag = "3"
        Me.Label189.Text = "Local Charge :"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(24, 95)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(49, 13)
        Me.Label188.TabIndex = 692
        Me.Label188.Tag = "3"
        Me.Label188.Text = "Pick up :"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(24, 72)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(92, 13)
        Me.Label187.TabIndex = 691
        Me.Label187.Tag = "3"
        Me.Label187.Text = "Customs Service :"
        '
        'txtd46
        '
        Me.txtd46.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd46.Location = New System.Drawing.Point(621, 47)
        Me.txtd46.Name = "txtd46"
        Me.txtd46.Size = New System.Drawing.Size(79, 20)
        Me.txtd46.TabIndex = 690
        '
        'txtd37
        '
        Me.txtd37.BackColor = System.Drawing.Color.Cornsilk
        Me.txtd37.Location = New System.Drawing.Point(485, 47)
        Me.txtd37.Name = "txtd37"
        Me.txtd37.Size = New System.Drawing.Size(130, 20)
        Me.txtd37.TabIndex = 689
        '
        'txtd28
        '
        Me.txtd28.BackColor = System.Drawing.Color.Beige
        Me.txtd28.Location = New System.Drawing.Point(395, 47)
        Me.txtd28.Name = "txtd28"
        Me.txtd28.Size = New System.Drawing.Size(84, 20)
        Me.txtd28.TabIndex = 688
        '
        'txtd19
        '
        Me.txtd19.BackColor = System.Drawing.Color.Beige
        Me.txtd19.Location = New System.Drawing.Point(301, 47)
        Me.txtd19.Name = "txtd19"
        Me.txtd19.Size = New System.Drawing.Size(88, 20)
        Me.txtd19.TabIndex = 687
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(24, 50)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(77, 13)
        Me.Label186.TabIndex = 686
        Me.Label186.Tag = "3"
        Me.Label186.Text = "Origin Charge :"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(639, 31)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(43, 13)
        Me.Label185.TabIndex = 685
        Me.Label185.Tag = "3"
        Me.Label185.Text = "Amount"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(525, 31)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(52, 13)
        Me.Label184.TabIndex = 684
        Me.Label184.Tag = "3"
        Me.Label184.Text = "Unit price"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(417, 31)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(43, 13)
        Me.Label183.TabIndex = 683
        Me.Label183.Tag = "3"
        Me.Label183.Text = "Amount"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(320, 31)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(52, 13)
        Me.Label182.TabIndex = 682
        Me.Label182.Tag = "3"
        Me.Label182.Text = "Unit price"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(234, 31)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(46, 13)
        Me.Label181.TabIndex = 681
        Me.Label181.Tag = "3"
        Me.Label181.Text = "Quantity"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(162, 31)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(26, 13)
        Me.Label180.TabIndex = 680
        Me.Label180.Tag = "3"
        Me.Label180.Text = "Unit"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(582, 17)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(78, 15)
        Me.Label179.TabIndex = 679
        Me.Label179.Tag = "3"
        Me.Label179.Text = "Selling price"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(366, 17)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(56, 15)
        Me.Label178.TabIndex = 678
        Me.Label178.Tag = "3"
        Me.Label178.Text = "Costbase"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(188, 17)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(65, 15)
        Me.Label177.TabIndex = 677
        Me.Label177.Tag = "3"
        Me.Label177.Text = "Decription"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label197)
        Me.TabPage9.Controls.Add(Me.txte54)
        Me.TabPage9.Controls.Add(Me.txte45)
        Me.TabPage9.Controls.Add(Me.txte36)
        Me.TabPage9.Controls.Add(Me.txte27)
        Me.TabPage9.Controls.Add(Me.txte18)
        Me.TabPage9.Controls.Add(Me.txte9)
        Me.TabPage9.Controls.Add(Me.Label196)
        Me.TabPage9.Controls.Add(Me.txte53)
        Me.TabPage9.Controls.Add(Me.txte44)
        Me.TabPage9.Controls.Add(Me.txte35)
        Me.TabPage9.Controls.Add(Me.txte26)
        Me.TabPage9.Controls.Add(Me.txte17)
        Me.TabPage9.Controls.Add(Me.txte8)
        Me.TabPage9.Controls.Add(Me.Label195)
        Me.TabPage9.Controls.Add(Me.txte52)
        Me.TabPage9.Controls.Add(Me.txte43)
        Me.TabPage9.Controls.Add(Me.txte34)
        Me.TabPage9.Controls.Add(Me.txte25)
        Me.TabPage9.Controls.Add(Me.txte16)
        Me.TabPage9.Controls.Add(Me.txte7)
        Me.TabPage9.Controls.Add(Me.Label194)
        Me.TabPage9.Controls.Add(Me.txte51)
        Me.TabPage9.Controls.Add(Me.txte42)
        Me.TabPage9.Controls.Add(Me.txte33)
        Me.TabPage9.Controls.Add(Me.txte24)
        Me.TabPage9.Controls.Add(Me.txte15)
        Me.TabPage9.Controls.Add(Me.txte6)
        Me.TabPage9.Controls.Add(Me.Label193)
        Me.TabPage9.Controls.Add(Me.txte50)
        Me.TabPage9.Controls.Add(Me.txte41)
        Me.TabPage9.Controls.Add(Me.txte32)
        Me.TabPage9.Controls.Add(Me.txte23)
        Me.TabPage9.Controls.Add(Me.txte14)
        Me.TabPage9.Controls.Add(Me.txte5)
        Me.TabPage9.Controls.Add(Me.Label192)
        Me.TabPage9.Controls.Add(Me.txte49)
        Me.TabPage9.Controls.Add(Me.txte40)
        Me.TabPage9.Controls.Add(Me.txte31)
        Me.TabPage9.Controls.Add(Me.txte22)
        Me.TabPage9.Controls.Add(Me.txte13)
        Me.TabPage9.Controls.Add(Me.txte4)
        Me.TabPage9.Controls.Add(Me.Label176)
        Me.TabPage9.Controls.Add(Me.txte48)
        Me.TabPage9.Controls.Add(Me.txte39)
        Me.TabPage9.Controls.Add(Me.txte30)
        Me.TabPage9.Controls.Add(Me.txte21)
        Me.TabPage9.Controls.Add(Me.txte12)
        Me.TabPage9.Controls.Add(Me.txte3)
        Me.TabPage9.Controls.Add(Me.Label152)
        Me.TabPage9.Controls.Add(Me.txte47)
        Me.TabPage9.Controls.Add(Me.txte38)
        Me.TabPage9.Controls.Add(Me.txte29)
        Me.TabPage9.Controls.Add(Me.txte20)
        Me.TabPage9.Controls.Add(Me.txte11)
        Me.TabPage9.Controls.Add(Me.txte2)
        Me.TabPage9.Controls.Add(Me.Label151)
        Me.TabPage9.Controls.Add(Me.txte46)
        Me.TabPage9.Controls.Add(Me.txte37)
        Me.TabPage9.Controls.Add(Me.txte28)
        Me.TabPage9.Controls.Add(Me.txte19)
        Me.TabPage9.Controls.Add(Me.txte10)
        Me.TabPage9.Controls.Add(Me.txte1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1174, 311)
        Me.TabPage9.TabIndex = 13
        Me.TabPage9.Text = "Air freight && Sea freight"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(41, 231)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(37, 13)
        Me.Label197.TabIndex = 1052
        Me.Label197.Tag = "3"
        Me.Label197.Text = "Total :"
        '
        'txte54
        '
        Me.txte54.BackColor = System.Drawing.Color.Cornsilk
        Me.txte54.Location = New System.Drawing.Point(637, 228)
        Me.txte54.Name = "txte54"
        Me.txte54.Size = New System.Drawing.Size(79, 20)
        Me.txte54.TabIndex = 1051
        '
        'txte45
        '
        Me.txte45.BackColor = System.Drawing.Color.Cornsilk
        Me.txte45.Location = New System.Drawing.Point(501, 228)
        Me.txte45.Name = "txte45"
        Me.txte45.Size = New System.Drawing.Size(130, 20)
        Me.txte45.TabIndex = 1050
        '
        'txte36
        '
        Me.txte36.BackColor = System.Drawing.Color.Beige
        Me.txte36.Location = New System.Drawing.Point(411, 228)
        Me.txte36.Name = "txte36"
        Me.txte36.Size = New System.Drawing.Size(84, 20)
        Me.txte36.TabIndex = 1049
        '
        'txte27
        '
        Me.txte27.BackColor = System.Drawing.Color.Beige
        Me.txte27.Location = New System.Drawing.Point(317, 228)
        Me.txte27.Name = "txte27"
        Me.txte27.Size = New System.Drawing.Size(88, 20)
        Me.txte27.TabIndex = 1048
        '
        'txte18
        '
        Me.txte18.BackColor = System.Drawing.Color.SkyBlue
        Me.txte18.Location = New System.Drawing.Point(233, 228)
        Me.txte18.Name = "txte18"
        Me.txte18.Size = New System.Drawing.Size(78, 20)
        Me.txte18.TabIndex = 1047
        '
        'txte9
        '
        Me.txte9.BackColor = System.Drawing.Color.SkyBlue
        Me.txte9.Location = New System.Drawing.Point(155, 228)
        Me.txte9.Name = "txte9"
        Me.txte9.Size = New System.Drawing.Size(72, 20)
        Me.txte9.TabIndex = 1046
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(41, 205)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(32, 13)
        Me.Label196.TabIndex = 1045
        Me.Label196.Tag = "3"
        Me.Label196.Text = "Sub :"
        '
        'txte53
        '
        Me.txte53.BackColor = System.Drawing.Color.Cornsilk
        Me.txte53.Location = New System.Drawing.Point(637, 202)
        Me.txte53.Name = "txte53"
        Me.txte53.Size = New System.Drawing.Size(79, 20)
        Me.txte53.TabIndex = 1044
        '
        'txte44
        '
        Me.txte44.BackColor = System.Drawing.Color.Cornsilk
        Me.txte44.Location = New System.Drawing.Point(501, 202)
        Me.txte44.Name = "txte44"
        Me.txte44.Size = New System.Drawing.Size(130, 20)
        Me.txte44.TabIndex = 1043
        '
        'txte35
        '
        Me.txte35.BackColor = System.Drawing.Color.Beige
        Me.txte35.Location = New System.Drawing.Point(411, 202)
        Me.txte35.Name = "txte35"
        Me.txte35.Size = New System.Drawing.Size(84, 20)
        Me.txte35.TabIndex = 1042
        '
        'txte26
        '
        Me.txte26.BackColor = System.Drawing.Color.Beige
        Me.txte26.Location = New System.Drawing.Point(317, 202)
        Me.txte26.Name = "txte26"
        Me.txte26.Size = New System.Drawing.Size(88, 20)
        Me.txte26.TabIndex = 1041
        '
        'txte17
        '
        Me.txte17.BackColor = System.Drawing.Color.SkyBlue
        Me.txte17.Location = New System.Drawing.Point(233, 202)
        Me.txte17.Name = "txte17"
        Me.txte17.Size = New System.Drawing.Size(78, 20)
        Me.txte17.TabIndex = 1040
        '
        'txte8
        '
        Me.txte8.BackColor = System.Drawing.Color.SkyBlue
        Me.txte8.Location = New System.Drawing.Point(155, 202)
        Me.txte8.Name = "txte8"
        Me.txte8.Size = New System.Drawing.Size(72, 20)
        Me.txte8.TabIndex = 1039
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(41, 179)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(55, 13)
        Me.Label195.TabIndex = 1038
        Me.Label195.Tag = "3"
        Me.Label195.Text = "Handling :"
        '
        'txte52
        '
        Me.txte52.BackColor = System.Drawing.Color.Cornsilk
        Me.txte52.Location = New System.Drawing.Point(637, 176)
        Me.txte52.Name = "txte52"
        Me.txte52.Size = New System.Drawing.Size(79, 20)
        Me.txte52.TabIndex = 1037
        '
        'txte43
        '
        Me.txte43.BackColor = System.Drawing.Color.Cornsilk
        Me.txte43.Location = New System.Drawing.Point(501, 176)
        Me.txte43.Name = "txte43"
        Me.txte43.Size = New System.Drawing.Size(130, 20)
        Me.txte43.TabIndex = 1036
        '
        'txte34
        '
        Me.txte34.BackColor = System.Drawing.Color.Beige
        Me.txte34.Location = New System.Drawing.Point(411, 176)
        Me.txte34.Name = "txte34"
        Me.txte34.Size = New System.Drawing.Size(84, 20)
        Me.txte34.TabIndex = 1035
        '
        'txte25
        '
        Me.txte25.BackColor = System.Drawing.Color.Beige
        Me.txte25.Location = New System.Drawing.Point(317, 176)
        Me.txte25.Name = "txte25"
        Me.txte25.Size = New System.Drawing.Size(88, 20)
        Me.txte25.TabIndex = 1034
        '
        'txte16
        '
        Me.txte16.BackColor = System.Drawing.Color.SkyBlue
        Me.txte16.Location = New System.Drawing.Point(233, 176)
        Me.txte16.Name = "txte16"
        Me.txte16.Size = New System.Drawing.Size(78, 20)
        Me.txte16.TabIndex = 1033
        '
        'txte7
        '
        Me.txte7.BackColor = System.Drawing.Color.SkyBlue
        Me.txte7.Location = New System.Drawing.Point(155, 176)
        Me.txte7.Name = "txte7"
        Me.txte7.Size = New System.Drawing.Size(72, 20)
        Me.txte7.TabIndex = 1032
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(41, 153)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(33, 13)
        Me.Label194.TabIndex = 1031
        Me.Label194.Tag = "3"
        Me.Label194.Text = "Doc :"
        '
        'txte51
        '
        Me.txte51.BackColor = System.Drawing.Color.Cornsilk
        Me.txte51.Location = New System.Drawing.Point(637, 150)
        Me.txte51.Name = "txte51"
        Me.txte51.Size = New System.Drawing.Size(79, 20)
        Me.txte51.TabIndex = 1030
        '
        'txte42
        '
        Me.txte42.BackColor = System.Drawing.Color.Cornsilk
        Me.txte42.Location = New System.Drawing.Point(501, 150)
        Me.txte42.Name = "txte42"
        Me.txte42.Size = New System.Drawing.Size(130, 20)
        Me.txte42.TabIndex = 1029
        '
        'txte33
        '
        Me.txte33.BackColor = System.Drawing.Color.Beige
        Me.txte33.Location = New System.Drawing.Point(411, 150)
        Me.txte33.Name = "txte33"
        Me.txte33.Size = New System.Drawing.Size(84, 20)
        Me.txte33.TabIndex = 1028
        '
        'txte24
        '
        Me.txte24.BackColor = System.Drawing.Color.Beige
        Me.txte24.Location = New System.Drawing.Point(317, 150)
        Me.txte24.Name = "txte24"
        Me.txte24.Size = New System.Drawing.Size(88, 20)
        Me.txte24.TabIndex = 1027
        '
        'txte15
        '
        Me.txte15.BackColor = System.Drawing.Color.SkyBlue
        Me.txte15.Location = New System.Drawing.Point(233, 150)
        Me.txte15.Name = "txte15"
        Me.txte15.Size = New System.Drawing.Size(78, 20)
        Me.txte15.TabIndex = 1026
        '
        'txte6
        '
        Me.txte6.BackColor = System.Drawing.Color.SkyBlue
        Me.txte6.Location = New System.Drawing.Point(155, 150)
        Me.txte6.Name = "txte6"
        Me.txte6.Size = New System.Drawing.Size(72, 20)
        Me.txte6.TabIndex = 1025
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(41, 127)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(91, 13)
        Me.Label193.TabIndex = 1024
        Me.Label193.Tag = "3"
        Me.Label193.Text = "THC (estimation) :"
        '
        'txte50
        '
        Me.txte50.BackColor = System.Drawing.Color.Cornsilk
        Me.txte50.Location = New System.Drawing.Point(637, 124)
        Me.txte50.Name = "txte50"
        Me.txte50.Size = New System.Drawing.Size(79, 20)
        Me.txte50.TabIndex = 1023
        '
        'txte41
        '
        Me.txte41.BackColor = System.Drawing.Color.Cornsilk
        Me.txte41.Location = New System.Drawing.Point(501, 124)
        Me.txte41.Name = "txte41"
        Me.txte41.Size = New System.Drawing.Size(130, 20)
        Me.txte41.TabIndex = 1022
        '
        'txte32
        '
        Me.txte32.BackColor = System.Drawing.Color.Beige
        Me.txte32.Location = New System.Drawing.Point(411, 124)
        Me.txte32.Name = "txte32"
        Me.txte32.Size = New System.Drawing.Size(84, 20)
        Me.txte32.TabIndex = 1021
        '
        'txte23
        '
        Me.txte23.BackColor = System.Drawing.Color.Beige
        Me.txte23.Location = New System.Drawing.Point(317, 124)
        Me.txte23.Name = "txte23"
        Me.txte23.Size = New System.Drawing.Size(88, 20)
        Me.txte23.TabIndex = 1020
        '
        'txte14
        '
        Me.txte14.BackColor = System.Drawing.Color.SkyBlue
        Me.txte14.Location = New System.Drawing.Point(233, 124)
        Me.txte14.Name = "txte14"
        Me.txte14.Size = New System.Drawing.Size(78, 20)
        Me.txte14.TabIndex = 1019
        '
        'txte5
        '
        Me.txte5.BackColor = System.Drawing.Color.SkyBlue
        Me.txte5.Location = New System.Drawing.Point(155, 124)
        Me.txte5.Name = "txte5"
        Me.txte5.Size = New System.Drawing.Size(72, 20)
        Me.txte5.TabIndex = 1018
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(41, 101)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(59, 13)
        Me.Label192.TabIndex = 1017
        Me.Label192.Tag = "3"
        Me.Label192.Text = "Lift on/off :"
        '
        'txte49
        '
        Me.txte49.BackColor = System.Drawing.Color.Cornsilk
        Me.txte49.Location = New System.Drawing.Point(637, 98)
        Me.txte49.Name = "txte49"
        Me.txte49.Size = New System.Drawing.Size(79, 20)
        Me.txte49.TabIndex = 1016
        '
        'txte40
        '
        Me.txte40.BackColor = System.Drawing.Color.Cornsilk
        Me.txte40.Location = New System.Drawing.Point(501, 98)
        Me.txte40.Name = "txte40"
        Me.txte40.Size = New System.Drawing.Size(130, 20)
        Me.txte40.TabIndex = 1015
        '
        'txte31
        '
        Me.txte31.BackColor = System.Drawing.Color.Beige
        Me.txte31.Location = New System.Drawing.Point(411, 98)
        Me.txte31.Name = "txte31"
        Me.txte31.Size = New System.Drawing.Size(84, 20)
        Me.txte31.TabIndex = 1014
        '
        'txte22
        '
        Me.txte22.BackColor = System.Drawing.Color.Beige
        Me.txte22.Location = New System.Drawing.Point(317, 98)
        Me.txte22.Name = "txte22"
        Me.txte22.Size = New System.Drawing.Size(88, 20)
        Me.txte22.TabIndex = 1013
        '
        'txte13
        '
        Me.txte13.BackColor = System.Drawing.Color.SkyBlue
        Me.txte13.Location = New System.Drawing.Point(233, 98)
        Me.txte13.Name = "txte13"
        Me.txte13.Size = New System.Drawing.Size(78, 20)
        Me.txte13.TabIndex = 1012
        '
        'txte4
        '
        Me.txte4.BackColor = System.Drawing.Color.SkyBlue
        Me.txte4.Location = New System.Drawing.Point(155, 98)
        Me.txte4.Name = "txte4"
        Me.txte4.Size = New System.Drawing.Size(72, 20)
        Me.txte4.TabIndex = 1011
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(41, 75)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(34, 13)
        Me.Label176.TabIndex = 1010
        Me.Label176.Tag = "3"
        Me.Label176.Text = "D/O :"
        '
        'txte48
        '
        Me.txte48.BackColor = System.Drawing.Color.Cornsilk
        Me.txte48.Location = New System.Drawing.Point(637, 72)
        Me.txte48.Name = "txte48"
        Me.txte48.Size = New System.Drawing.Size(79, 20)
        Me.txte48.TabIndex = 1009
        '
        'txte39
        '
        Me.txte39.BackColor = System.Drawing.Color.Cornsilk
        Me.txte39.Location = New System.Drawing.Point(501, 72)
        Me.txte39.Name = "txte39"
        Me.txte39.Size = New System.Drawing.Size(130, 20)
        Me.txte39.TabIndex = 1008
        '
        'txte30
        '
        Me.txte30.BackColor = System.Drawing.Color.Beige
        Me.txte30.Location = New System.Drawing.Point(411, 72)
        Me.txte30.Name = "txte30"
        Me.txte30.Size = New System.Drawing.Size(84, 20)
        Me.txte30.TabIndex = 1007
        '
        'txte21
        '
        Me.txte21.BackColor = System.Drawing.Color.Beige
        Me.txte21.Location = New System.Drawing.Point(317, 72)
        Me.txte21.Name = "txte21"
        Me.txte21.Size = New System.Drawing.Size(88, 20)
        Me.txte21.TabIndex = 1006
        '
        'txte12
        '
        Me.txte12.BackColor = System.Drawing.Color.SkyBlue
        Me.txte12.Location = New System.Drawing.Point(233, 72)
        Me.txte12.Name = "txte12"
        Me.txte12.Size = New System.Drawing.Size(78, 20)
        Me.txte12.TabIndex = 1005
        '
        'txte3
        '
        Me.txte3.BackColor = System.Drawing.Color.SkyBlue
        Me.txte3.Location = New System.Drawing.Point(155, 72)
        Me.txte3.Name = "txte3"
        Me.txte3.Size = New System.Drawing.Size(72, 20)
        Me.txte3.TabIndex = 1004
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(41, 49)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(55, 13)
        Me.Label152.TabIndex = 1003
        Me.Label152.Tag = "3"
        Me.Label152.Text = "Handling :"
        '
        'txte47
        '
        Me.txte47.BackColor = System.Drawing.Color.Cornsilk
        Me.txte47.Location = New System.Drawing.Point(637, 46)
        Me.txte47.Name = "txte47"
        Me.txte47.Size = New System.Drawing.Size(79, 20)
        Me.txte47.TabIndex = 1002
        '
        'txte38
        '
        Me.txte38.BackColor = System.Drawing.Color.Cornsilk
        Me.txte38.Location = New System.Drawing.Point(501, 46)
        Me.txte38.Name = "txte38"
        Me.txte38.Size = New System.Drawing.Size(130, 20)
        Me.txte38.TabIndex = 1001
        '
        'txte29
        '
        Me.txte29.BackColor = System.Drawing.Color.Beige
        Me.txte29.Location = New System.Drawing.Point(411, 46)
        Me.txte29.Name = "txte29"
        Me.txte29.Size = New System.Drawing.Size(84, 20)
        Me.txte29.TabIndex = 1000
        '
        'txte20
        '
        Me.txte20.BackColor = System.Drawing.Color.Beige
        Me.txte20.Location = New System.Drawing.Point(317, 46)
        Me.txte20.Name = "txte20"
        Me.txte20.Size = New System.Drawing.Size(88, 20)
        Me.txte20.TabIndex = 999
        '
        'txte11
        '
        Me.txte11.BackColor = System.Drawing.Color.SkyBlue
        Me.txte11.Location = New System.Drawing.Point(233, 46)
        Me.txte11.Name = "txte11"
        Me.txte11.Size = New System.Drawing.Size(78, 20)
        Me.txte11.TabIndex = 998
        '
        'txte2
        '
        Me.txte2.BackColor = System.Drawing.Color.SkyBlue
        Me.txte2.Location = New System.Drawing.Point(155, 46)
        Me.txte2.Name = "txte2"
        Me.txte2.Size = New System.Drawing.Size(72, 20)
        Me.txte2.TabIndex = 997
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(41, 23)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(55, 13)
        Me.Label151.TabIndex = 996
        Me.Label151.Tag = "3"
        Me.Label151.Text = "Trucking :"
        '
        'txte46
        '
        Me.txte46.BackColor = System.Drawing.Color.Cornsilk
        Me.txte46.Location = New System.Drawing.Point(637, 20)
        Me.txte46.Name = "txte46"
        Me.txte46.Size = New System.Drawing.Size(79, 20)
        Me.txte46.TabIndex = 995
        '
        'txte37
        '
        Me.txte37.BackColor = System.Drawing.Color.Cornsilk
        Me.txte37.Location = New System.Drawing.Point(501, 20)
        Me.txte37.Name = "txte37"
        Me.txte37.Size = New System.Drawing.Size(130, 20)
        Me.txte37.TabIndex = 994
        '
        'txte28
        '
        Me.txte28.BackColor = System.Drawing.Color.Beige
        Me.txte28.Location = New System.Drawing.Point(411, 20)
        Me.txte28.Name = "txte28"
        Me.txte28.Size = New System.Drawing.Size(84, 20)
        Me.txte28.TabIndex = 993
        '
        'txte19
        '
        Me.txte19.BackColor = System.Drawing.Color.Beige
        Me.txte19.Location = New System.Drawing.Point(317, 20)
        Me.txte19.Name = "txte19"
        Me.txte19.Size = New System.Drawing.Size(88, 20)
        Me.txte19.TabIndex = 992
        '
        'txte10
        '
        Me.txte10.BackColor = System.Drawing.Color.SkyBlue
        Me.txte10.Location = New System.Drawing.Point(233, 20)
        Me.txte10.Name = "txte10"
        Me.txte10.Size = New System.Drawing.Size(78, 20)
        Me.txte10.TabIndex = 991
        '
        'txte1
        '
        Me.txte1.BackColor = System.Drawing.Color.SkyBlue
        Me.txte1.Location = New System.Drawing.Point(155, 20)
        Me.txte1.Name = "txte1"
        Me.txte1.Size = New System.Drawing.Size(72, 20)
        Me.txte1.TabIndex = 990
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.txtf12)
        Me.TabPage10.Controls.Add(Me.txtf10)
        Me.TabPage10.Controls.Add(Me.chkf9)
        Me.TabPage10.Controls.Add(Me.txtf6)
        Me.TabPage10.Controls.Add(Me.txtf5)
        Me.TabPage10.Controls.Add(Me.txtf4)
        Me.TabPage10.Controls.Add(Me.txtf3)
        Me.TabPage10.Controls.Add(Me.txtf2)
        Me.TabPage10.Controls.Add(Me.txtf1)
        Me.TabPage10.Controls.Add(Me.txtf11)
        Me.TabPage10.Controls.Add(Me.Label216)
        Me.TabPage10.Controls.Add(Me.Label215)
        Me.TabPage10.Controls.Add(Me.Label214)
        Me.TabPage10.Controls.Add(Me.Label213)
        Me.TabPage10.Controls.Add(Me.chkf8)
        Me.TabPage10.Controls.Add(Me.Label212)
        Me.TabPage10.Controls.Add(Me.chkf7)
        Me.TabPage10.Controls.Add(Me.Label211)
        Me.TabPage10.Controls.Add(Me.Label210)
        Me.TabPage10.Controls.Add(Me.Label209)
        Me.TabPage10.Controls.Add(Me.Label208)
        Me.TabPage10.Controls.Add(Me.Label207)
        Me.TabPage10.Controls.Add(Me.Label206)
        Me.TabPage10.Controls.Add(Me.Label205)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1174, 311)
        Me.TabPage10.TabIndex = 14
        Me.TabPage10.Text = "Commission"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'txtf12
        '
        Me.txtf12.Location = New System.Drawing.Point(645, 228)
        Me.txtf12.Name = "txtf12"
        Me.txtf12.Size = New System.Drawing.Size(133, 20)
        Me.txtf12.TabIndex = 291
        '
        'txtf10
        '
        Me.txtf10.Location = New System.Drawing.Point(213, 228)
        Me.txtf10.Name = "txtf10"
        Me.txtf10.Size = New System.Drawing.Size(133, 20)
        Me.txtf10.TabIndex = 290
        '
        'chkf9
        '
        Me.chkf9.AutoSize = True
        Me.chkf9.Location = New System.Drawing.Point(708, 165)
        Me.chkf9.Name = "chkf9"
        Me.chkf9.Size = New System.Drawing.Size(70, 17)
        Me.chkf9.TabIndex = 289
        Me.chkf9.Text = "Empower"
        Me.chkf9.UseVisualStyleBackColor = True
        '
        'txtf6
        '
        Me.txtf6.Location = New System.Drawing.Point(146, 140)
        Me.txtf6.Name = "txtf6"
        Me.txtf6.Size = New System.Drawing.Size(667, 20)
        Me.txtf6.TabIndex = 288
        '
        'txtf5
        '
        Me.txtf5.Location = New System.Drawing.Point(146, 114)
        Me.txtf5.Name = "txtf5"
        Me.txtf5.Size = New System.Drawing.Size(298, 20)
        Me.txtf5.TabIndex = 287
        '
        'txtf4
        '
        Me.txtf4.Location = New System.Drawing.Point(146, 89)
        Me.txtf4.Name = "txtf4"
        Me.txtf4.Size = New System.Drawing.Size(298, 20)
        Me.txtf4.TabIndex = 286
        '
        'txtf3
        '
        Me.txtf3.Location = New System.Drawing.Point(146, 66)
        Me.txtf3.Name = "txtf3"
        Me.txtf3.Size = New System.Drawing.Size(298, 20)
        Me.txtf3.TabIndex = 285
        '
        'txtf2
        '
        Me.txtf2.Location = New System.Drawing.Point(146, 43)
        Me.txtf2.Name = "txtf2"
        Me.txtf2.Size = New System.Drawing.Size(298, 20)
        Me.txtf2.TabIndex = 284
        '
        'txtf1
        '
        Me.txtf1.Location = New System.Drawing.Point(146, 17)
        Me.txtf1.Name = "txtf1"
        Me.txtf1.Size = New System.Drawing.Size(298, 20)
        Me.txtf1.TabIndex = 283
        '
        'txtf11
        '
        Me.txtf11.Location = New System.Drawing.Point(418, 228)
        Me.txtf11.Name = "txtf11"
        Me.txtf11.Size = New System.Drawing.Size(133, 20)
        Me.txtf11.TabIndex = 281
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(611, 235)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(33, 13)
        Me.Label216.TabIndex = 279
        Me.Label216.Tag = "3"
        Me.Label216.Text = "Date:"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(375, 235)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(33, 13)
        Me.Label215.TabIndex = 278
        Me.Label215.Tag = "3"
        Me.Label215.Text = "Date:"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(174, 235)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(33, 13)
        Me.Label214.TabIndex = 277
        Me.Label214.Tag = "3"
        Me.Label214.Text = "Date:"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(611, 166)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(91, 13)
        Me.Label213.TabIndex = 276
        Me.Label213.Tag = "3"
        Me.Label213.Text = "GM/DM Approval"
        '
        'chkf8
        '
        Me.chkf8.AutoSize = True
        Me.chkf8.Location = New System.Drawing.Point(467, 165)
        Me.chkf8.Name = "chkf8"
        Me.chkf8.Size = New System.Drawing.Size(70, 17)
        Me.chkf8.TabIndex = 274
        Me.chkf8.Text = "Empower"
        Me.chkf8.UseVisualStyleBackColor = True
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(375, 166)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(86, 13)
        Me.Label212.TabIndex = 273
        Me.Label212.Tag = "3"
        Me.Label212.Text = "Sales Supervisor"
        '
        'chkf7
        '
        Me.chkf7.AutoSize = True
        Me.chkf7.Location = New System.Drawing.Point(238, 165)
        Me.chkf7.Name = "chkf7"
        Me.chkf7.Size = New System.Drawing.Size(70, 17)
        Me.chkf7.TabIndex = 272
        Me.chkf7.Text = "Empower"
        Me.chkf7.UseVisualStyleBackColor = True
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(174, 166)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(58, 13)
        Me.Label211.TabIndex = 271
        Me.Label211.Tag = "3"
        Me.Label211.Text = "Sales Staff"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(6, 139)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(44, 13)
        Me.Label210.TabIndex = 264
        Me.Label210.Tag = "3"
        Me.Label210.Text = "Remark"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(6, 117)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(49, 13)
        Me.Label209.TabIndex = 263
        Me.Label209.Tag = "3"
        Me.Label209.Text = "% margin"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(6, 92)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(39, 13)
        Me.Label208.TabIndex = 262
        Me.Label208.Tag = "3"
        Me.Label208.Text = "Margin"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(6, 69)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(33, 13)
        Me.Label207.TabIndex = 261
        Me.Label207.Tag = "3"
        Me.Label207.Text = "Other"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(6, 46)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(65, 13)
        Me.Label206.TabIndex = 260
        Me.Label206.Tag = "3"
        Me.Label206.Text = "% on Margin"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(6, 22)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(77, 13)
        Me.Label205.TabIndex = 259
        Me.Label205.Tag = "3"
        Me.Label205.Text = "% on Revenue"
        '
        'frmICM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 597)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtCustomer)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.dgdCustomer)
        Me.Controls.Add(Me.fraUpdate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmICM"
        Me.Text = "ICM"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUpdate.ResumeLayout(False)
        Me.fra.ResumeLayout(False)
        Me.fra.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.v.ResumeLayout(False)
        Me.v.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

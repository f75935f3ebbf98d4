Partial Class frmProposalFCL
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProposalFCL))
        Me.fraUpdate = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.txttransittime = New System.Windows.Forms.TextBox
        Me.txt40hq2 = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txt40hq1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt40hq = New System.Windows.Forms.TextBox
        Me.txt402 = New System.Windows.Forms.TextBox
        Me.txt401 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt40 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.dtpdate = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtproposalno = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtserviceCode = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cbosale = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtValidity = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.txt202 = New System.Windows.Forms.TextBox
        Me.txtrouting2 = New System.Windows.Forms.TextBox
        Me.cboshippingline2 = New System.Windows.Forms.ComboBox
        Me.txt201 = New System.Windows.Forms.TextBox
        Me.txtrouting1 = New System.Windows.Forms.TextBox
        Me.cboshippingline1 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtpeffdate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt20 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRouting = New System.Windows.Forms.TextBox
        Me.cboshippingline = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.lblChargeCode = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.txt2billfee40 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txt2billfee20 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txt2customsfee40 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txt2customsfee20 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt2ebs40 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txt2ebs20 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt2thc40 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txt2thc20 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt2surrender40 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt2surrender20 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt2lift40 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt2lift20 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt2Delivery40 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt2Delivery20 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt2customs40 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt2customs20 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt2NumberOfCTNR40 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt2NumberOfCTNR20 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtcustomsfee40 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtdo40 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txthandling40 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txt3cic40 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txt3thc40 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txt3cleaningfee40 = New System.Windows.Forms.TextBox
        Me.txtCustomsfee20 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtdo20 = New System.Windows.Forms.TextBox
        Me.txt3lift40 = New System.Windows.Forms.TextBox
        Me.txthandling20 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txt3cic20 = New System.Windows.Forms.TextBox
        Me.txt3Delivery40 = New System.Windows.Forms.TextBox
        Me.txt3thc20 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txt3cleaningfee20 = New System.Windows.Forms.TextBox
        Me.txt3customs40 = New System.Windows.Forms.TextBox
        Me.txt3lift20 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txt3Delivery20 = New System.Windows.Forms.TextBox
        Me.txt3numberofctnr40 = New System.Windows.Forms.TextBox
        Me.txt3customs20 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txt3numberofctnr20 = New System.Windows.Forms.TextBox
        Me.dgdCharge = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProposalNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.effdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shippingline = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.routing = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._40hq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shippingline1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.routing1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._201 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._401 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._40hq1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shippingline2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.routing2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._202 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._402 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._40hq2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.transittime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2numberofCtnr20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2numberofCtnr40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2customs20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2customs40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2delivery20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2delivery40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2lift20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2lift40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2surrender20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2surrender40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2thc20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2thc40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2ebs20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2ebs40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2customsFee20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2customsFee40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2billFee20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2billFee40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3numberofctnr20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3numberofctnr40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3customs20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3customs40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3delivery20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3delivery40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3lift20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3lift40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3cleaningfee20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3cleaningfee40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3thc20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3thc40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3cic20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3cic40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handling20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handling40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.do20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.do40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomsFee20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomsFee40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtfind = New System.Windows.Forms.TextBox
        Me.fraUpdate.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgdCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.TabPage1)
        Me.fraUpdate.Controls.Add(Me.TabPage2)
        Me.fraUpdate.Controls.Add(Me.TabPage3)
        Me.fraUpdate.Location = New System.Drawing.Point(14, 266)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.Size = New System.Drawing.Size(985, 262)
        Me.fraUpdate.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txttransittime)
        Me.TabPage1.Controls.Add(Me.txt40hq2)
        Me.TabPage1.Controls.Add(Me.cmdCancel)
        Me.TabPage1.Controls.Add(Me.cmdOK)
        Me.TabPage1.Controls.Add(Me.txt40hq1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txt40hq)
        Me.TabPage1.Controls.Add(Me.txt402)
        Me.TabPage1.Controls.Add(Me.txt401)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txt40)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.dtpdate)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.txtproposalno)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.txtserviceCode)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.cbosale)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txtValidity)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtNote)
        Me.TabPage1.Controls.Add(Me.txt202)
        Me.TabPage1.Controls.Add(Me.txtrouting2)
        Me.TabPage1.Controls.Add(Me.cboshippingline2)
        Me.TabPage1.Controls.Add(Me.txt201)
        Me.TabPage1.Controls.Add(Me.txtrouting1)
        Me.TabPage1.Controls.Add(Me.cboshippingline1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.dtpeffdate)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txt20)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtRouting)
        Me.TabPage1.Controls.Add(Me.cboshippingline)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cboCustomer)
        Me.TabPage1.Controls.Add(Me.lblChargeCode)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(977, 236)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1. Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(416, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 145
        Me.Label5.Text = "Transit time :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttransittime
        '
        Me.txttransittime.Location = New System.Drawing.Point(500, 199)
        Me.txttransittime.Name = "txttransittime"
        Me.txttransittime.Size = New System.Drawing.Size(288, 20)
        Me.txttransittime.TabIndex = 144
        '
        'txt40hq2
        '
        Me.txt40hq2.Location = New System.Drawing.Point(580, 143)
        Me.txt40hq2.Name = "txt40hq2"
        Me.txt40hq2.Size = New System.Drawing.Size(70, 20)
        Me.txt40hq2.TabIndex = 143
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(104, 203)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 35
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(21, 203)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 34
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txt40hq1
        '
        Me.txt40hq1.Location = New System.Drawing.Point(580, 117)
        Me.txt40hq1.Name = "txt40hq1"
        Me.txt40hq1.Size = New System.Drawing.Size(70, 20)
        Me.txt40hq1.TabIndex = 142
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(580, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 141
        Me.Label4.Text = "40 HQ:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Mã Charge")
        '
        'txt40hq
        '
        Me.txt40hq.Location = New System.Drawing.Point(580, 90)
        Me.txt40hq.Name = "txt40hq"
        Me.txt40hq.Size = New System.Drawing.Size(70, 20)
        Me.txt40hq.TabIndex = 140
        '
        'txt402
        '
        Me.txt402.Location = New System.Drawing.Point(504, 144)
        Me.txt402.Name = "txt402"
        Me.txt402.Size = New System.Drawing.Size(70, 20)
        Me.txt402.TabIndex = 139
        '
        'txt401
        '
        Me.txt401.Location = New System.Drawing.Point(504, 118)
        Me.txt401.Name = "txt401"
        Me.txt401.Size = New System.Drawing.Size(70, 20)
        Me.txt401.TabIndex = 138
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(504, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "40 :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label1, "Mã Charge")
        '
        'txt40
        '
        Me.txt40.Location = New System.Drawing.Point(504, 91)
        Me.txt40.Name = "txt40"
        Me.txt40.Size = New System.Drawing.Size(70, 20)
        Me.txt40.TabIndex = 136
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(267, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 13)
        Me.Label33.TabIndex = 135
        Me.Label33.Text = "Date :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label33, "Mã Charge")
        '
        'dtpdate
        '
        Me.dtpdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpdate.Location = New System.Drawing.Point(321, 36)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(101, 20)
        Me.dtpdate.TabIndex = 134
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(22, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 13)
        Me.Label32.TabIndex = 133
        Me.Label32.Text = "Proposal No. :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label32, "Mã Charge")
        '
        'txtproposalno
        '
        Me.txtproposalno.Location = New System.Drawing.Point(104, 32)
        Me.txtproposalno.Name = "txtproposalno"
        Me.txtproposalno.Size = New System.Drawing.Size(119, 20)
        Me.txtproposalno.TabIndex = 132
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(22, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 13)
        Me.Label31.TabIndex = 131
        Me.Label31.Text = "Service code :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label31, "Mã Charge")
        '
        'txtserviceCode
        '
        Me.txtserviceCode.Location = New System.Drawing.Point(104, 6)
        Me.txtserviceCode.Name = "txtserviceCode"
        Me.txtserviceCode.Size = New System.Drawing.Size(119, 20)
        Me.txtserviceCode.TabIndex = 130
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(480, 38)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 13)
        Me.Label30.TabIndex = 129
        Me.Label30.Text = "Sale :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label30, "Mã Charge")
        '
        'cbosale
        '
        Me.cbosale.FormattingEnabled = True
        Me.cbosale.Location = New System.Drawing.Point(543, 33)
        Me.cbosale.Name = "cbosale"
        Me.cbosale.Size = New System.Drawing.Size(288, 21)
        Me.cbosale.TabIndex = 128
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(437, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 127
        Me.Label16.Text = "Validity :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Mã Charge")
        '
        'txtValidity
        '
        Me.txtValidity.Location = New System.Drawing.Point(500, 171)
        Me.txtValidity.Name = "txtValidity"
        Me.txtValidity.Size = New System.Drawing.Size(288, 20)
        Me.txtValidity.TabIndex = 126
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(26, 175)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 125
        Me.Label15.Text = "Note :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label15, "Mã Charge")
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(89, 171)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(288, 20)
        Me.txtNote.TabIndex = 124
        '
        'txt202
        '
        Me.txt202.Location = New System.Drawing.Point(428, 144)
        Me.txt202.Name = "txt202"
        Me.txt202.Size = New System.Drawing.Size(70, 20)
        Me.txt202.TabIndex = 114
        '
        'txtrouting2
        '
        Me.txtrouting2.Location = New System.Drawing.Point(178, 144)
        Me.txtrouting2.Name = "txtrouting2"
        Me.txtrouting2.Size = New System.Drawing.Size(244, 20)
        Me.txtrouting2.TabIndex = 113
        '
        'cboshippingline2
        '
        Me.cboshippingline2.FormattingEnabled = True
        Me.cboshippingline2.Location = New System.Drawing.Point(25, 142)
        Me.cboshippingline2.Name = "cboshippingline2"
        Me.cboshippingline2.Size = New System.Drawing.Size(147, 21)
        Me.cboshippingline2.TabIndex = 111
        '
        'txt201
        '
        Me.txt201.Location = New System.Drawing.Point(428, 118)
        Me.txt201.Name = "txt201"
        Me.txt201.Size = New System.Drawing.Size(70, 20)
        Me.txt201.TabIndex = 92
        '
        'txtrouting1
        '
        Me.txtrouting1.Location = New System.Drawing.Point(178, 118)
        Me.txtrouting1.Name = "txtrouting1"
        Me.txtrouting1.Size = New System.Drawing.Size(244, 20)
        Me.txtrouting1.TabIndex = 90
        '
        'cboshippingline1
        '
        Me.cboshippingline1.FormattingEnabled = True
        Me.cboshippingline1.Location = New System.Drawing.Point(25, 116)
        Me.cboshippingline1.Name = "cboshippingline1"
        Me.cboshippingline1.Size = New System.Drawing.Size(147, 21)
        Me.cboshippingline1.TabIndex = 87
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(674, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Eff. date :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label14, "Mã Charge")
        '
        'dtpeffdate
        '
        Me.dtpeffdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpeffdate.Location = New System.Drawing.Point(728, 6)
        Me.dtpeffdate.Name = "dtpeffdate"
        Me.dtpeffdate.Size = New System.Drawing.Size(103, 20)
        Me.dtpeffdate.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(428, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "20 :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label3, "Mã Charge")
        '
        'txt20
        '
        Me.txt20.Location = New System.Drawing.Point(428, 91)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(70, 20)
        Me.txt20.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(178, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Routing :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label2, "Mã Charge")
        '
        'txtRouting
        '
        Me.txtRouting.Location = New System.Drawing.Point(178, 91)
        Me.txtRouting.Name = "txtRouting"
        Me.txtRouting.Size = New System.Drawing.Size(244, 20)
        Me.txtRouting.TabIndex = 38
        '
        'cboshippingline
        '
        Me.cboshippingline.FormattingEnabled = True
        Me.cboshippingline.Location = New System.Drawing.Point(25, 89)
        Me.cboshippingline.Name = "cboshippingline"
        Me.cboshippingline.Size = New System.Drawing.Size(147, 21)
        Me.cboshippingline.TabIndex = 35
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(22, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Shipping line :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label8, "Mã Charge")
        '
        'cboCustomer
        '
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(321, 6)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(324, 21)
        Me.cboCustomer.TabIndex = 33
        '
        'lblChargeCode
        '
        Me.lblChargeCode.AutoSize = True
        Me.lblChargeCode.ForeColor = System.Drawing.Color.Blue
        Me.lblChargeCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblChargeCode.Location = New System.Drawing.Point(254, 10)
        Me.lblChargeCode.Name = "lblChargeCode"
        Me.lblChargeCode.Size = New System.Drawing.Size(57, 13)
        Me.lblChargeCode.TabIndex = 14
        Me.lblChargeCode.Text = "Customer :"
        Me.lblChargeCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblChargeCode, "Mã Charge")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.txt2billfee40)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.txt2billfee20)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.txt2customsfee40)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.txt2customsfee20)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txt2ebs40)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txt2ebs20)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txt2thc40)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.txt2thc20)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.txt2surrender40)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txt2surrender20)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.txt2lift40)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.txt2lift20)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txt2Delivery40)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txt2Delivery20)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txt2customs40)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txt2customs20)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txt2NumberOfCTNR40)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txt2NumberOfCTNR20)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(977, 236)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2. EXW Charges"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(860, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 13)
        Me.Label27.TabIndex = 173
        Me.Label27.Text = "Bill fee :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label27, "Mã Charge")
        '
        'txt2billfee40
        '
        Me.txt2billfee40.Location = New System.Drawing.Point(976, 72)
        Me.txt2billfee40.Name = "txt2billfee40"
        Me.txt2billfee40.Size = New System.Drawing.Size(107, 20)
        Me.txt2billfee40.TabIndex = 172
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(578, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 13)
        Me.Label28.TabIndex = 171
        Me.Label28.Text = "Bill fee :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label28, "Mã Charge")
        '
        'txt2billfee20
        '
        Me.txt2billfee20.Location = New System.Drawing.Point(694, 72)
        Me.txt2billfee20.Name = "txt2billfee20"
        Me.txt2billfee20.Size = New System.Drawing.Size(107, 20)
        Me.txt2billfee20.TabIndex = 170
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(860, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 13)
        Me.Label25.TabIndex = 169
        Me.Label25.Text = "Customs fee :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label25, "Mã Charge")
        '
        'txt2customsfee40
        '
        Me.txt2customsfee40.Location = New System.Drawing.Point(976, 46)
        Me.txt2customsfee40.Name = "txt2customsfee40"
        Me.txt2customsfee40.Size = New System.Drawing.Size(107, 20)
        Me.txt2customsfee40.TabIndex = 168
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(578, 49)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 13)
        Me.Label26.TabIndex = 167
        Me.Label26.Text = "Customs fee :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label26, "Mã Charge")
        '
        'txt2customsfee20
        '
        Me.txt2customsfee20.Location = New System.Drawing.Point(694, 46)
        Me.txt2customsfee20.Name = "txt2customsfee20"
        Me.txt2customsfee20.Size = New System.Drawing.Size(107, 20)
        Me.txt2customsfee20.TabIndex = 166
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(305, 205)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 165
        Me.Label23.Text = "EBS :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label23, "Mã Charge")
        '
        'txt2ebs40
        '
        Me.txt2ebs40.Location = New System.Drawing.Point(421, 202)
        Me.txt2ebs40.Name = "txt2ebs40"
        Me.txt2ebs40.Size = New System.Drawing.Size(107, 20)
        Me.txt2ebs40.TabIndex = 164
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(23, 205)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 163
        Me.Label24.Text = "EBS :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label24, "Mã Charge")
        '
        'txt2ebs20
        '
        Me.txt2ebs20.Location = New System.Drawing.Point(139, 202)
        Me.txt2ebs20.Name = "txt2ebs20"
        Me.txt2ebs20.Size = New System.Drawing.Size(107, 20)
        Me.txt2ebs20.TabIndex = 162
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(305, 179)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 161
        Me.Label22.Text = "THC :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label22, "Mã Charge")
        '
        'txt2thc40
        '
        Me.txt2thc40.Location = New System.Drawing.Point(421, 176)
        Me.txt2thc40.Name = "txt2thc40"
        Me.txt2thc40.Size = New System.Drawing.Size(107, 20)
        Me.txt2thc40.TabIndex = 160
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(23, 179)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 13)
        Me.Label34.TabIndex = 159
        Me.Label34.Text = "THC :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label34, "Mã Charge")
        '
        'txt2thc20
        '
        Me.txt2thc20.Location = New System.Drawing.Point(139, 176)
        Me.txt2thc20.Name = "txt2thc20"
        Me.txt2thc20.Size = New System.Drawing.Size(107, 20)
        Me.txt2thc20.TabIndex = 158
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(305, 153)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 157
        Me.Label20.Text = "Surrender :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label20, "Mã Charge")
        '
        'txt2surrender40
        '
        Me.txt2surrender40.Location = New System.Drawing.Point(421, 150)
        Me.txt2surrender40.Name = "txt2surrender40"
        Me.txt2surrender40.Size = New System.Drawing.Size(107, 20)
        Me.txt2surrender40.TabIndex = 156
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(23, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 13)
        Me.Label21.TabIndex = 155
        Me.Label21.Text = "Surrender :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label21, "Mã Charge")
        '
        'txt2surrender20
        '
        Me.txt2surrender20.Location = New System.Drawing.Point(139, 150)
        Me.txt2surrender20.Name = "txt2surrender20"
        Me.txt2surrender20.Size = New System.Drawing.Size(107, 20)
        Me.txt2surrender20.TabIndex = 154
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(305, 127)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 13)
        Me.Label18.TabIndex = 153
        Me.Label18.Text = "Lift :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label18, "Mã Charge")
        '
        'txt2lift40
        '
        Me.txt2lift40.Location = New System.Drawing.Point(421, 124)
        Me.txt2lift40.Name = "txt2lift40"
        Me.txt2lift40.Size = New System.Drawing.Size(107, 20)
        Me.txt2lift40.TabIndex = 152
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(23, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 13)
        Me.Label19.TabIndex = 151
        Me.Label19.Text = "Lift :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label19, "Mã Charge")
        '
        'txt2lift20
        '
        Me.txt2lift20.Location = New System.Drawing.Point(139, 124)
        Me.txt2lift20.Name = "txt2lift20"
        Me.txt2lift20.Size = New System.Drawing.Size(107, 20)
        Me.txt2lift20.TabIndex = 150
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(305, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "Delivery :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label12, "Mã Charge")
        '
        'txt2Delivery40
        '
        Me.txt2Delivery40.Location = New System.Drawing.Point(421, 98)
        Me.txt2Delivery40.Name = "txt2Delivery40"
        Me.txt2Delivery40.Size = New System.Drawing.Size(107, 20)
        Me.txt2Delivery40.TabIndex = 148
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(23, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "Delivery  :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label13, "Mã Charge")
        '
        'txt2Delivery20
        '
        Me.txt2Delivery20.Location = New System.Drawing.Point(139, 98)
        Me.txt2Delivery20.Name = "txt2Delivery20"
        Me.txt2Delivery20.Size = New System.Drawing.Size(107, 20)
        Me.txt2Delivery20.TabIndex = 146
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(305, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "Customs :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label10, "Mã Charge")
        '
        'txt2customs40
        '
        Me.txt2customs40.Location = New System.Drawing.Point(421, 72)
        Me.txt2customs40.Name = "txt2customs40"
        Me.txt2customs40.Size = New System.Drawing.Size(107, 20)
        Me.txt2customs40.TabIndex = 144
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(23, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 13)
        Me.Label11.TabIndex = 143
        Me.Label11.Text = "Customs  :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label11, "Mã Charge")
        '
        'txt2customs20
        '
        Me.txt2customs20.Location = New System.Drawing.Point(139, 72)
        Me.txt2customs20.Name = "txt2customs20"
        Me.txt2customs20.Size = New System.Drawing.Size(107, 20)
        Me.txt2customs20.TabIndex = 142
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(418, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 141
        Me.Label9.Text = "40' :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label9, "Mã Charge")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(136, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 140
        Me.Label7.Text = "20' :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label7, "Mã Charge")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(305, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 139
        Me.Label6.Text = "Number of CTNR :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "Mã Charge")
        '
        'txt2NumberOfCTNR40
        '
        Me.txt2NumberOfCTNR40.Location = New System.Drawing.Point(421, 46)
        Me.txt2NumberOfCTNR40.Name = "txt2NumberOfCTNR40"
        Me.txt2NumberOfCTNR40.Size = New System.Drawing.Size(107, 20)
        Me.txt2NumberOfCTNR40.TabIndex = 138
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(23, 49)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 13)
        Me.Label17.TabIndex = 127
        Me.Label17.Text = "Number of CTNR  :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label17, "Mã Charge")
        '
        'txt2NumberOfCTNR20
        '
        Me.txt2NumberOfCTNR20.Location = New System.Drawing.Point(139, 46)
        Me.txt2NumberOfCTNR20.Name = "txt2NumberOfCTNR20"
        Me.txt2NumberOfCTNR20.Size = New System.Drawing.Size(107, 20)
        Me.txt2NumberOfCTNR20.TabIndex = 126
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.txtcustomsfee40)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.txtdo40)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.txthandling40)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.txt3cic40)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.txt3thc40)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.txt3cleaningfee40)
        Me.TabPage3.Controls.Add(Me.txtCustomsfee20)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.txtdo20)
        Me.TabPage3.Controls.Add(Me.txt3lift40)
        Me.TabPage3.Controls.Add(Me.txthandling20)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.txt3cic20)
        Me.TabPage3.Controls.Add(Me.txt3Delivery40)
        Me.TabPage3.Controls.Add(Me.txt3thc20)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.txt3cleaningfee20)
        Me.TabPage3.Controls.Add(Me.txt3customs40)
        Me.TabPage3.Controls.Add(Me.txt3lift20)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.txt3Delivery20)
        Me.TabPage3.Controls.Add(Me.txt3numberofctnr40)
        Me.TabPage3.Controls.Add(Me.txt3customs20)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.txt3numberofctnr20)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(977, 236)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3. DDU Charges"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(642, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(27, 13)
        Me.Label36.TabIndex = 149
        Me.Label36.Text = "40' :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label36, "Mã Charge")
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(529, 14)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(27, 13)
        Me.Label39.TabIndex = 148
        Me.Label39.Text = "20' :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label39, "Mã Charge")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(248, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 13)
        Me.Label29.TabIndex = 147
        Me.Label29.Text = "40' :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label29, "Mã Charge")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(135, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 146
        Me.Label35.Text = "20' :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label35, "Mã Charge")
        '
        'txtcustomsfee40
        '
        Me.txtcustomsfee40.Location = New System.Drawing.Point(645, 92)
        Me.txtcustomsfee40.Name = "txtcustomsfee40"
        Me.txtcustomsfee40.Size = New System.Drawing.Size(107, 20)
        Me.txtcustomsfee40.TabIndex = 144
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(416, 95)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 143
        Me.Label43.Text = "Customs fee :"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdo40
        '
        Me.txtdo40.Location = New System.Drawing.Point(645, 66)
        Me.txtdo40.Name = "txtdo40"
        Me.txtdo40.Size = New System.Drawing.Size(107, 20)
        Me.txtdo40.TabIndex = 144
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(416, 69)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 13)
        Me.Label41.TabIndex = 143
        Me.Label41.Text = "DO :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txthandling40
        '
        Me.txthandling40.Location = New System.Drawing.Point(645, 40)
        Me.txthandling40.Name = "txthandling40"
        Me.txthandling40.Size = New System.Drawing.Size(107, 20)
        Me.txthandling40.TabIndex = 144
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(416, 43)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(55, 13)
        Me.Label50.TabIndex = 143
        Me.Label50.Text = "Handling :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3cic40
        '
        Me.txt3cic40.Location = New System.Drawing.Point(251, 196)
        Me.txt3cic40.Name = "txt3cic40"
        Me.txt3cic40.Size = New System.Drawing.Size(107, 20)
        Me.txt3cic40.TabIndex = 144
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(22, 199)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(30, 13)
        Me.Label48.TabIndex = 143
        Me.Label48.Text = "CIC :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3thc40
        '
        Me.txt3thc40.Location = New System.Drawing.Point(251, 170)
        Me.txt3thc40.Name = "txt3thc40"
        Me.txt3thc40.Size = New System.Drawing.Size(107, 20)
        Me.txt3thc40.TabIndex = 144
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(22, 173)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(35, 13)
        Me.Label46.TabIndex = 143
        Me.Label46.Text = "THC :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3cleaningfee40
        '
        Me.txt3cleaningfee40.Location = New System.Drawing.Point(251, 144)
        Me.txt3cleaningfee40.Name = "txt3cleaningfee40"
        Me.txt3cleaningfee40.Size = New System.Drawing.Size(107, 20)
        Me.txt3cleaningfee40.TabIndex = 144
        '
        'txtCustomsfee20
        '
        Me.txtCustomsfee20.Location = New System.Drawing.Point(532, 92)
        Me.txtCustomsfee20.Name = "txtCustomsfee20"
        Me.txtCustomsfee20.Size = New System.Drawing.Size(107, 20)
        Me.txtCustomsfee20.TabIndex = 142
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(22, 147)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(54, 13)
        Me.Label44.TabIndex = 143
        Me.Label44.Text = "Cleaning :"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdo20
        '
        Me.txtdo20.Location = New System.Drawing.Point(532, 66)
        Me.txtdo20.Name = "txtdo20"
        Me.txtdo20.Size = New System.Drawing.Size(107, 20)
        Me.txtdo20.TabIndex = 142
        '
        'txt3lift40
        '
        Me.txt3lift40.Location = New System.Drawing.Point(251, 118)
        Me.txt3lift40.Name = "txt3lift40"
        Me.txt3lift40.Size = New System.Drawing.Size(107, 20)
        Me.txt3lift40.TabIndex = 144
        '
        'txthandling20
        '
        Me.txthandling20.Location = New System.Drawing.Point(532, 40)
        Me.txthandling20.Name = "txthandling20"
        Me.txthandling20.Size = New System.Drawing.Size(107, 20)
        Me.txthandling20.TabIndex = 142
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(22, 121)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(27, 13)
        Me.Label42.TabIndex = 143
        Me.Label42.Text = "Lift :"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3cic20
        '
        Me.txt3cic20.Location = New System.Drawing.Point(138, 196)
        Me.txt3cic20.Name = "txt3cic20"
        Me.txt3cic20.Size = New System.Drawing.Size(107, 20)
        Me.txt3cic20.TabIndex = 142
        '
        'txt3Delivery40
        '
        Me.txt3Delivery40.Location = New System.Drawing.Point(251, 92)
        Me.txt3Delivery40.Name = "txt3Delivery40"
        Me.txt3Delivery40.Size = New System.Drawing.Size(107, 20)
        Me.txt3Delivery40.TabIndex = 144
        '
        'txt3thc20
        '
        Me.txt3thc20.Location = New System.Drawing.Point(138, 170)
        Me.txt3thc20.Name = "txt3thc20"
        Me.txt3thc20.Size = New System.Drawing.Size(107, 20)
        Me.txt3thc20.TabIndex = 142
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(22, 95)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(51, 13)
        Me.Label40.TabIndex = 143
        Me.Label40.Text = "Delivery :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3cleaningfee20
        '
        Me.txt3cleaningfee20.Location = New System.Drawing.Point(138, 144)
        Me.txt3cleaningfee20.Name = "txt3cleaningfee20"
        Me.txt3cleaningfee20.Size = New System.Drawing.Size(107, 20)
        Me.txt3cleaningfee20.TabIndex = 142
        '
        'txt3customs40
        '
        Me.txt3customs40.Location = New System.Drawing.Point(251, 66)
        Me.txt3customs40.Name = "txt3customs40"
        Me.txt3customs40.Size = New System.Drawing.Size(107, 20)
        Me.txt3customs40.TabIndex = 144
        '
        'txt3lift20
        '
        Me.txt3lift20.Location = New System.Drawing.Point(138, 118)
        Me.txt3lift20.Name = "txt3lift20"
        Me.txt3lift20.Size = New System.Drawing.Size(107, 20)
        Me.txt3lift20.TabIndex = 142
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(22, 69)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 143
        Me.Label38.Text = "Customs :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3Delivery20
        '
        Me.txt3Delivery20.Location = New System.Drawing.Point(138, 92)
        Me.txt3Delivery20.Name = "txt3Delivery20"
        Me.txt3Delivery20.Size = New System.Drawing.Size(107, 20)
        Me.txt3Delivery20.TabIndex = 142
        '
        'txt3numberofctnr40
        '
        Me.txt3numberofctnr40.Location = New System.Drawing.Point(251, 40)
        Me.txt3numberofctnr40.Name = "txt3numberofctnr40"
        Me.txt3numberofctnr40.Size = New System.Drawing.Size(107, 20)
        Me.txt3numberofctnr40.TabIndex = 144
        '
        'txt3customs20
        '
        Me.txt3customs20.Location = New System.Drawing.Point(138, 66)
        Me.txt3customs20.Name = "txt3customs20"
        Me.txt3customs20.Size = New System.Drawing.Size(107, 20)
        Me.txt3customs20.TabIndex = 142
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(22, 43)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(98, 13)
        Me.Label37.TabIndex = 143
        Me.Label37.Text = "Number of CTNR  :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label37, "Mã Charge")
        '
        'txt3numberofctnr20
        '
        Me.txt3numberofctnr20.Location = New System.Drawing.Point(138, 40)
        Me.txt3numberofctnr20.Name = "txt3numberofctnr20"
        Me.txt3numberofctnr20.Size = New System.Drawing.Size(107, 20)
        Me.txt3numberofctnr20.TabIndex = 142
        '
        'dgdCharge
        '
        Me.dgdCharge.AllowUserToAddRows = False
        Me.dgdCharge.AllowUserToDeleteRows = False
        Me.dgdCharge.AllowUserToResizeRows = False
        Me.dgdCharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCharge.BackgroundColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgdCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.customerid, Me.company, Me.ServiceCode, Me.ProposalNo, Me._date, Me.effdate, Me.sale, Me.shippingline, Me.routing, Me._20, Me._40, Me._40hq, Me.shippingline1, Me.routing1, Me._201, Me._401, Me._40hq1, Me.shippingline2, Me.routing2, Me._202, Me._402, Me._40hq2, Me.note, Me.validity, Me.transittime, Me._2numberofCtnr20, Me._2numberofCtnr40, Me._2customs20, Me._2customs40, Me._2delivery20, Me._2delivery40, Me._2lift20, Me._2lift40, Me._2surrender20, Me._2surrender40, Me._2thc20, Me._2thc40, Me._2ebs20, Me._2ebs40, Me._2customsFee20, Me._2customsFee40, Me._2billFee20, Me._2billFee40, Me._3numberofctnr20, Me._3numberofctnr40, Me._3customs20, Me._3customs40, Me._3delivery20, Me._3delivery40, Me._3lift20, Me._3lift40, Me._3cleaningfee20, Me._3cleaningfee40, Me._3thc20, Me._3thc40, Me._3cic20, Me._3cic40, Me.handling20, Me.handling40, Me.do20, Me.do40, Me.CustomsFee20, Me.CustomsFee40, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCharge.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgdCharge.Location = New System.Drawing.Point(14, 53)
        Me.dgdCharge.Name = "dgdCharge"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgdCharge.Size = New System.Drawing.Size(985, 207)
        Me.dgdCharge.TabIndex = 36
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'customerid
        '
        Me.customerid.DataPropertyName = "customerid"
        Me.customerid.HeaderText = "customerid"
        Me.customerid.Name = "customerid"
        Me.customerid.Visible = False
        '
        'company
        '
        Me.company.DataPropertyName = "company"
        Me.company.HeaderText = "Company"
        Me.company.Name = "company"
        '
        'ServiceCode
        '
        Me.ServiceCode.DataPropertyName = "ServiceCode"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.ServiceCode.Name = "ServiceCode"
        '
        'ProposalNo
        '
        Me.ProposalNo.DataPropertyName = "ProposalNo"
        Me.ProposalNo.HeaderText = "Proposal No."
        Me.ProposalNo.Name = "ProposalNo"
        '
        '_date
        '
        Me._date.DataPropertyName = "date"
        Me._date.HeaderText = "Date"
        Me._date.Name = "_date"
        '
        'effdate
        '
        Me.effdate.DataPropertyName = "effdate"
        Me.effdate.HeaderText = "Eff. Date"
        Me.effdate.Name = "effdate"
        '
        'sale
        '
        Me.sale.DataPropertyName = "sale"
        Me.sale.HeaderText = "Sale"
        Me.sale.Name = "sale"
        '
        'shippingline
        '
        Me.shippingline.DataPropertyName = "shippingline"
        Me.shippingline.HeaderText = "Shipping line"
        Me.shippingline.Name = "shippingline"
        '
        'routing
        '
        Me.routing.DataPropertyName = "routing"
        Me.routing.HeaderText = "Routing"
        Me.routing.Name = "routing"
        '
        '_20
        '
        Me._20.DataPropertyName = "20"
        Me._20.HeaderText = "20"
        Me._20.Name = "_20"
        '
        '_40
        '
        Me._40.DataPropertyName = "40"
        Me._40.HeaderText = "40"
        Me._40.Name = "_40"
        '
        '_40hq
        '
        Me._40hq.DataPropertyName = "40hq"
        Me._40hq.HeaderText = "40HQ"
        Me._40hq.Name = "_40hq"
        '
        'shippingline1
        '
        Me.shippingline1.DataPropertyName = "shippingline1"
        Me.shippingline1.HeaderText = "Shipping line"
        Me.shippingline1.Name = "shippingline1"
        '
        'routing1
        '
        Me.routing1.DataPropertyName = "routing1"
        Me.routing1.HeaderText = "Routing"
        Me.routing1.Name = "routing1"
        '
        '_201
        '
        Me._201.DataPropertyName = "201"
        Me._201.HeaderText = "20"
        Me._201.Name = "_201"
        '
        '_401
        '
        Me._401.DataPropertyName = "401"
        Me._401.HeaderText = "40"
        Me._401.Name = "_401"
        '
        '_40hq1
        '
        Me._40hq1.DataPropertyName = "40hq1"
        Me._40hq1.HeaderText = "40HQ"
        Me._40hq1.Name = "_40hq1"
        '
        'shippingline2
        '
        Me.shippingline2.DataPropertyName = "shippingline2"
        Me.shippingline2.HeaderText = "Shipping line"
        Me.shippingline2.Name = "shippingline2"
        '
        'routing2
        '
        Me.routing2.DataPropertyName = "routing2"
        Me.routing2.HeaderText = "Routing"
        Me.routing2.Name = "routing2"
        '
        '_202
        '
        Me._202.DataPropertyName = "202"
        Me._202.HeaderText = "20"
        Me._202.Name = "_202"
        '
        '_402
        '
        Me._402.DataPropertyName = "402"
        Me._402.HeaderText = "40"
        Me._402.Name = "_402"
        '
        '_40hq2
        '
        Me._40hq2.DataPropertyName = "40hq2"
        Me._40hq2.HeaderText = "40HQ"
        Me._40hq2.Name = "_40hq2"
        '
        'note
        '
        Me.note.DataPropertyName = "note"
        Me.note.HeaderText = "Note"
        Me.note.Name = "note"
        '
        'validity
        '
        Me.validity.DataPropertyName = "validity"
        Me.validity.HeaderText = "Validity"
        Me.validity.Name = "validity"
        '
        'transittime
        '
        Me.transittime.DataPropertyName = "transittime"
        Me.transittime.HeaderText = "Transit time"
        Me.transittime.Name = "transittime"
        '
        '_2numberofCtnr20
        '
        Me._2numberofCtnr20.DataPropertyName = "2-numberofCtnr20"
        Me._2numberofCtnr20.HeaderText = "Number of CTNR 20"
        Me._2numberofCtnr20.Name = "_2numberofCtnr20"
        '
        '_2numberofCtnr40
        '
        Me._2numberofCtnr40.DataPropertyName = "2-numberofCtnr40"
        Me._2numberofCtnr40.HeaderText = "Number of CTNR 40"
        Me._2numberofCtnr40.Name = "_2numberofCtnr40"
        '
        '_2customs20
        '
        Me._2customs20.DataPropertyName = "2-customs20"
        Me._2customs20.HeaderText = "Customs 20"
        Me._2customs20.Name = "_2customs20"
        '
        '_2customs40
        '
        Me._2customs40.DataPropertyName = "2-customs40"
        Me._2customs40.HeaderText = "Customs 40"
        Me._2customs40.Name = "_2customs40"
        '
        '_2delivery20
        '
        Me._2delivery20.DataPropertyName = "2-delivery20"
        Me._2delivery20.HeaderText = "Delivery 20"
        Me._2delivery20.Name = "_2delivery20"
        '
        '_2delivery40
        '
        Me._2delivery40.DataPropertyName = "2-delivery40"
        Me._2delivery40.HeaderText = "Delivery 40"
        Me._2delivery40.Name = "_2delivery40"
        '
        '_2lift20
        '
        Me._2lift20.DataPropertyName = "2-lift20"
        Me._2lift20.HeaderText = "Lift 20"
        Me._2lift20.Name = "_2lift20"
        '
        '_2lift40
        '
        Me._2lift40.DataPropertyName = "2-lift40"
        Me._2lift40.HeaderText = "Lift 40"
        Me._2lift40.Name = "_2lift40"
        '
        '_2surrender20
        '
        Me._2surrender20.DataPropertyName = "2-surrender20"
        Me._2surrender20.HeaderText = "Surrender 20"
        Me._2surrender20.Name = "_2surrender20"
        '
        '_2surrender40
        '
        Me._2surrender40.DataPropertyName = "2-surrender40"
        Me._2surrender40.HeaderText = "Surrender 40"
        Me._2surrender40.Name = "_2surrender40"
        '
        '_2thc20
        '
        Me._2thc20.DataPropertyName = "2-thc20"
        Me._2thc20.HeaderText = "THC 20"
        Me._2thc20.Name = "_2thc20"
        '
        '_2thc40
        '
        Me._2thc40.DataPropertyName = "2-thc40"
        Me._2thc40.HeaderText = "THC 40"
        Me._2thc40.Name = "_2thc40"
        '
        '_2ebs20
        '
        Me._2ebs20.DataPropertyName = "2-ebs20"
        Me._2ebs20.HeaderText = "EBS 20"
        Me._2ebs20.Name = "_2ebs20"
        '
        '_2ebs40
        '
        Me._2ebs40.DataPropertyName = "2-ebs40"
        Me._2ebs40.HeaderText = "EBS 40"
        Me._2ebs40.Name = "_2ebs40"
        '
        '_2customsFee20
        '
        Me._2customsFee20.DataPropertyName = "2-customsFee20"
        Me._2customsFee20.HeaderText = "Customs fee 20"
        Me._2customsFee20.Name = "_2customsFee20"
        '
        '_2customsFee40
        '
        Me._2customsFee40.DataPropertyName = "2-customsFee40"
        Me._2customsFee40.HeaderText = "Customs fee 40"
        Me._2customsFee40.Name = "_2customsFee40"
        '
        '_2billFee20
        '
        Me._2billFee20.DataPropertyName = "2-billFee20"
        Me._2billFee20.HeaderText = "Bill fee 20"
        Me._2billFee20.Name = "_2billFee20"
        '
        '_2billFee40
        '
        Me._2billFee40.DataPropertyName = "2-billFee40"
        Me._2billFee40.HeaderText = "Bill fee 40"
        Me._2billFee40.Name = "_2billFee40"
        '
        '_3numberofctnr20
        '
        Me._3numberofctnr20.DataPropertyName = "3-numberofctnr20"
        Me._3numberofctnr20.HeaderText = "Number of CTNR 20"
        Me._3numberofctnr20.Name = "_3numberofctnr20"
        '
        '_3numberofctnr40
        '
        Me._3numberofctnr40.DataPropertyName = "3-numberofctnr40"
        Me._3numberofctnr40.HeaderText = "Number of CTNR 40"
        Me._3numberofctnr40.Name = "_3numberofctnr40"
        '
        '_3customs20
        '
        Me._3customs20.DataPropertyName = "3-customs20"
        Me._3customs20.HeaderText = "Custom 20"
        Me._3customs20.Name = "_3customs20"
        '
        '_3customs40
        '
        Me._3customs40.DataPropertyName = "3-customs40"
        Me._3customs40.HeaderText = "Customs 40"
        Me._3customs40.Name = "_3customs40"
        '
        '_3delivery20
        '
        Me._3delivery20.DataPropertyName = "3-delivery20"
        Me._3delivery20.HeaderText = "Delivery 20"
        Me._3delivery20.Name = "_3delivery20"
        '
        '_3delivery40
        '
        Me._3delivery40.DataPropertyName = "3-delivery40"
        Me._3delivery40.HeaderText = "Delivery 40"
        Me._3delivery40.Name = "_3delivery40"
        '
        '_3lift20
        '
        Me._3lift20.DataPropertyName = "3-lift20"
        Me._3lift20.HeaderText = "Lift 20"
        Me._3lift20.Name = "_3lift20"
        '
        '_3lift40
        '
        Me._3lift40.DataPropertyName = "3-lift40"
        Me._3lift40.HeaderText = "Lift 40"
        Me._3lift40.Name = "_3lift40"
        '
        '_3cleaningfee20
        '
        Me._3cleaningfee20.DataPropertyName = "3-cleaningfee20"
        Me._3cleaningfee20.HeaderText = "Cleaning Fee 20"
        Me._3cleaningfee20.Name = "_3cleaningfee20"
        '
        '_3cleaningfee40
        '
        Me._3cleaningfee40.DataPropertyName = "3-cleaningfee40"
        Me._3cleaningfee40.HeaderText = "Cleaning fee 40"
        Me._3cleaningfee40.Name = "_3cleaningfee40"
        '
        '_3thc20
        '
        Me._3thc20.DataPropertyName = "3-thc20"
        Me._3thc20.HeaderText = "THC 20"
        Me._3thc20.Name = "_3thc20"
        '
        '_3thc40
        '
        Me._3thc40.DataPropertyName = "3-thc40"
        Me._3thc40.HeaderText = "THC 40"
        Me._3thc40.Name = "_3thc40"
        '
        '_3cic20
        '
        Me._3cic20.DataPropertyName = "3-cic20"
        Me._3cic20.HeaderText = "CIC 20"
        Me._3cic20.Name = "_3cic20"
        '
        '_3cic40
        '
        Me._3cic40.DataPropertyName = "3-cic40"
        Me._3cic40.HeaderText = "CIC 40"
        Me._3cic40.Name = "_3cic40"
        '
        'handling20
        '
        Me.handling20.DataPropertyName = "handling20"
        Me.handling20.HeaderText = "Handling 20"
        Me.handling20.Name = "handling20"
        '
        'handling40
        '
        Me.handling40.DataPropertyName = "handling40"
        Me.handling40.HeaderText = "Handling 40"
        Me.handling40.Name = "handling40"
        '
        'do20
        '
        Me.do20.DataPropertyName = "do20"
        Me.do20.HeaderText = "DO 20"
        Me.do20.Name = "do20"
        '
        'do40
        '
        Me.do40.DataPropertyName = "do40"
        Me.do40.HeaderText = "DO 40"
        Me.do40.Name = "do40"
        '
        'CustomsFee20
        '
        Me.CustomsFee20.DataPropertyName = "CustomsFee20"
        Me.CustomsFee20.HeaderText = "Customs Fee 20"
        Me.CustomsFee20.Name = "CustomsFee20"
        '
        'CustomsFee40
        '
        Me.CustomsFee40.DataPropertyName = "CustomsFee40"
        Me.CustomsFee40.HeaderText = "Customs Fee 40"
        Me.CustomsFee40.Name = "CustomsFee40"
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Editable.Visible = False
        Me.Editable.Width = 59
        '
        'Continued
        '
        Me.Continued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.NullValue = False
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle3
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.ToolTipText = "Duyệt"
        Me.Approve.Width = 79
        '
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserUpdate"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle4
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserId.Width = 95
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "dateUpdate"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle8
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.MinimumWidth = 100
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.ToolTipText = "Ngày Cập Nhật"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuExit, Me.ExportToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 37
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "&Delete"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(218, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 142
        Me.Button1.Text = "Search"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(11, 31)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(74, 13)
        Me.Label45.TabIndex = 141
        Me.Label45.Text = "Proposal No. :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtfind
        '
        Me.txtfind.Location = New System.Drawing.Point(93, 27)
        Me.txtfind.Name = "txtfind"
        Me.txtfind.Size = New System.Drawing.Size(119, 20)
        Me.txtfind.TabIndex = 140
        '
        'frmProposalFCL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 542)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.txtfind)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdCharge)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProposalFCL"
        Me.Text = "Proposal FCL"
        Me.fraUpdate.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgdCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class frmProposalOther
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProposalOther))
        Me.fraUpdate = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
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
        Me.txtBillfee2 = New System.Windows.Forms.TextBox
        Me.txtOthercharges2 = New System.Windows.Forms.TextBox
        Me.txtwrsc2 = New System.Windows.Forms.TextBox
        Me.txtFSC2 = New System.Windows.Forms.TextBox
        Me.txt10002 = New System.Windows.Forms.TextBox
        Me.txt5002 = New System.Windows.Forms.TextBox
        Me.txt3002 = New System.Windows.Forms.TextBox
        Me.txt1002 = New System.Windows.Forms.TextBox
        Me.txt452 = New System.Windows.Forms.TextBox
        Me.txtN2 = New System.Windows.Forms.TextBox
        Me.txtMin2 = New System.Windows.Forms.TextBox
        Me.cboDes2 = New System.Windows.Forms.ComboBox
        Me.cboairline2 = New System.Windows.Forms.ComboBox
        Me.txtBillfee1 = New System.Windows.Forms.TextBox
        Me.txtOthercharges1 = New System.Windows.Forms.TextBox
        Me.txtwrsc1 = New System.Windows.Forms.TextBox
        Me.txtFSC1 = New System.Windows.Forms.TextBox
        Me.txt10001 = New System.Windows.Forms.TextBox
        Me.txt5001 = New System.Windows.Forms.TextBox
        Me.txt3001 = New System.Windows.Forms.TextBox
        Me.txt1001 = New System.Windows.Forms.TextBox
        Me.txt451 = New System.Windows.Forms.TextBox
        Me.txtN1 = New System.Windows.Forms.TextBox
        Me.txtMin1 = New System.Windows.Forms.TextBox
        Me.cboDes1 = New System.Windows.Forms.ComboBox
        Me.cboairline1 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtpeffdate = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtBillfee = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOthercharges = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtwrsc = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFSC = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt1000 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt500 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt300 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt100 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt45 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtN = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.cboDes = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboairline = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.lblChargeCode = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt2pickup1000 = New System.Windows.Forms.TextBox
        Me.txt2pickup500 = New System.Windows.Forms.TextBox
        Me.txt2outboundcustoms1000 = New System.Windows.Forms.TextBox
        Me.txt2pickup300 = New System.Windows.Forms.TextBox
        Me.txt2outboundcustoms500 = New System.Windows.Forms.TextBox
        Me.txt2pickup100 = New System.Windows.Forms.TextBox
        Me.txt2outboundcustoms300 = New System.Windows.Forms.TextBox
        Me.txt2outboundcustoms100 = New System.Windows.Forms.TextBox
        Me.txt2pickup45 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt2outboundCustoms45 = New System.Windows.Forms.TextBox
        Me.txt2pickupN = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt2outBoundcustomsN = New System.Windows.Forms.TextBox
        Me.txt2Fumigation = New System.Windows.Forms.TextBox
        Me.txt2co = New System.Windows.Forms.TextBox
        Me.txt2Customs = New System.Windows.Forms.TextBox
        Me.txt2billfee = New System.Windows.Forms.TextBox
        Me.txt2TCS = New System.Windows.Forms.TextBox
        Me.txt2pickupMin = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txt2OutboundCustomsMin = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.txt3inboundcustoms1000 = New System.Windows.Forms.TextBox
        Me.txt3inboundcustoms500 = New System.Windows.Forms.TextBox
        Me.txt3delivery1000 = New System.Windows.Forms.TextBox
        Me.txt3delivery500 = New System.Windows.Forms.TextBox
        Me.txt3delivery300 = New System.Windows.Forms.TextBox
        Me.txt3delivery100 = New System.Windows.Forms.TextBox
        Me.txt3inboundcustoms300 = New System.Windows.Forms.TextBox
        Me.txt3inboundcustoms100 = New System.Windows.Forms.TextBox
        Me.txt3delivery45 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txt3inboundcustoms45 = New System.Windows.Forms.TextBox
        Me.txt3deliveryN = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txt3inboundcustomsN = New System.Windows.Forms.TextBox
        Me.txt3Customsfee = New System.Windows.Forms.TextBox
        Me.txt3handlingFee = New System.Windows.Forms.TextBox
        Me.txt3dofee = New System.Windows.Forms.TextBox
        Me.txt3tcsfee = New System.Windows.Forms.TextBox
        Me.txt3deliverymin = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txt3inboundCustomsMin = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.dgdCharge = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProposalNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.effdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.airline = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.min = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.N = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._300 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._500 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FSC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WRSC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Othercharges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BillFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Airline1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.des1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Min1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.n1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._451 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._1001 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3001 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._5001 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._10001 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fsc1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.wrsc1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Othercharges1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billfee1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.airline2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.des2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.min2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.n2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._452 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._1002 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3002 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._5002 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._10002 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fsc2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Wrsc2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.othercharges2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Billfee2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2OutboundCustomsMin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2outBoundcustomsN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2outBoundcustoms45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2outBoundcustoms100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2outBoundcustoms300 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2outBoundcustoms500 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2outBoundcustoms1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2pickupMin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2pickupN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2pickup45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2Pickup100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2pickup300 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2pickup500 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2pickup1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2TCS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2Billfee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2customs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2co = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2Fumigation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundCustomsMin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundcustomsN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundcustoms45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundcustoms100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundcustoms300 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundcustoms500 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3inboundcustoms1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3deliverymin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3deliveryN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3Delivery45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3Delivery100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3Delivery300 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3Delivery500 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3delivery1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3tcsfee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3dofee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3handling = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3Customsfee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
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
        Me.fraUpdate.Location = New System.Drawing.Point(14, 269)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.Size = New System.Drawing.Size(1196, 262)
        Me.fraUpdate.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.dtpdate)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.cmdCancel)
        Me.TabPage1.Controls.Add(Me.cmdOK)
        Me.TabPage1.Controls.Add(Me.txtproposalno)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.txtserviceCode)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.cbosale)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txtValidity)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtNote)
        Me.TabPage1.Controls.Add(Me.txtBillfee2)
        Me.TabPage1.Controls.Add(Me.txtOthercharges2)
        Me.TabPage1.Controls.Add(Me.txtwrsc2)
        Me.TabPage1.Controls.Add(Me.txtFSC2)
        Me.TabPage1.Controls.Add(Me.txt10002)
        Me.TabPage1.Controls.Add(Me.txt5002)
        Me.TabPage1.Controls.Add(Me.txt3002)
        Me.TabPage1.Controls.Add(Me.txt1002)
        Me.TabPage1.Controls.Add(Me.txt452)
        Me.TabPage1.Controls.Add(Me.txtN2)
        Me.TabPage1.Controls.Add(Me.txtMin2)
        Me.TabPage1.Controls.Add(Me.cboDes2)
        Me.TabPage1.Controls.Add(Me.cboairline2)
        Me.TabPage1.Controls.Add(Me.txtBillfee1)
        Me.TabPage1.Controls.Add(Me.txtOthercharges1)
        Me.TabPage1.Controls.Add(Me.txtwrsc1)
        Me.TabPage1.Controls.Add(Me.txtFSC1)
        Me.TabPage1.Controls.Add(Me.txt10001)
        Me.TabPage1.Controls.Add(Me.txt5001)
        Me.TabPage1.Controls.Add(Me.txt3001)
        Me.TabPage1.Controls.Add(Me.txt1001)
        Me.TabPage1.Controls.Add(Me.txt451)
        Me.TabPage1.Controls.Add(Me.txtN1)
        Me.TabPage1.Controls.Add(Me.txtMin1)
        Me.TabPage1.Controls.Add(Me.cboDes1)
        Me.TabPage1.Controls.Add(Me.cboairline1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.dtpeffdate)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtBillfee)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtOthercharges)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtwrsc)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtFSC)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txt1000)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txt500)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txt300)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txt100)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txt45)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtN)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtMin)
        Me.TabPage1.Controls.Add(Me.cboDes)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cboairline)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.cboCustomer)
        Me.TabPage1.Controls.Add(Me.lblChargeCode)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1188, 236)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1. Air rate"
        Me.TabPage1.UseVisualStyleBackColor = True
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
        Me.Label30.Location = New System.Drawing.Point(437, 209)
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
        Me.cbosale.Location = New System.Drawing.Point(500, 204)
        Me.cbosale.Name = "cbosale"
        Me.cbosale.Size = New System.Drawing.Size(288, 21)
        Me.cbosale.TabIndex = 128
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(437, 182)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 127
        Me.Label16.Text = "Validity :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Mã Charge")
        '
        'txtValidity
        '
        Me.txtValidity.Location = New System.Drawing.Point(500, 178)
        Me.txtValidity.Name = "txtValidity"
        Me.txtValidity.Size = New System.Drawing.Size(288, 20)
        Me.txtValidity.TabIndex = 126
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(26, 182)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 125
        Me.Label15.Text = "Note :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label15, "Mã Charge")
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(89, 178)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(288, 20)
        Me.txtNote.TabIndex = 124
        '
        'txtBillfee2
        '
        Me.txtBillfee2.Location = New System.Drawing.Point(992, 143)
        Me.txtBillfee2.Name = "txtBillfee2"
        Me.txtBillfee2.Size = New System.Drawing.Size(52, 20)
        Me.txtBillfee2.TabIndex = 123
        '
        'txtOthercharges2
        '
        Me.txtOthercharges2.Location = New System.Drawing.Point(934, 143)
        Me.txtOthercharges2.Name = "txtOthercharges2"
        Me.txtOthercharges2.Size = New System.Drawing.Size(52, 20)
        Me.txtOthercharges2.TabIndex = 122
        '
        'txtwrsc2
        '
        Me.txtwrsc2.Location = New System.Drawing.Point(876, 143)
        Me.txtwrsc2.Name = "txtwrsc2"
        Me.txtwrsc2.Size = New System.Drawing.Size(52, 20)
        Me.txtwrsc2.TabIndex = 121
        '
        'txtFSC2
        '
        Me.txtFSC2.Location = New System.Drawing.Point(818, 143)
        Me.txtFSC2.Name = "txtFSC2"
        Me.txtFSC2.Size = New System.Drawing.Size(52, 20)
        Me.txtFSC2.TabIndex = 120
        '
        'txt10002
        '
        Me.txt10002.Location = New System.Drawing.Point(760, 143)
        Me.txt10002.Name = "txt10002"
        Me.txt10002.Size = New System.Drawing.Size(52, 20)
        Me.txt10002.TabIndex = 119
        '
        'txt5002
        '
        Me.txt5002.Location = New System.Drawing.Point(702, 143)
        Me.txt5002.Name = "txt5002"
        Me.txt5002.Size = New System.Drawing.Size(52, 20)
        Me.txt5002.TabIndex = 118
        '
        'txt3002
        '
        Me.txt3002.Location = New System.Drawing.Point(644, 143)
        Me.txt3002.Name = "txt3002"
        Me.txt3002.Size = New System.Drawing.Size(52, 20)
        Me.txt3002.TabIndex = 117
        '
        'txt1002
        '
        Me.txt1002.Location = New System.Drawing.Point(585, 143)
        Me.txt1002.Name = "txt1002"
        Me.txt1002.Size = New System.Drawing.Size(52, 20)
        Me.txt1002.TabIndex = 116
        '
        'txt452
        '
        Me.txt452.Location = New System.Drawing.Point(527, 144)
        Me.txt452.Name = "txt452"
        Me.txt452.Size = New System.Drawing.Size(52, 20)
        Me.txt452.TabIndex = 115
        '
        'txtN2
        '
        Me.txtN2.Location = New System.Drawing.Point(469, 144)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(52, 20)
        Me.txtN2.TabIndex = 114
        '
        'txtMin2
        '
        Me.txtMin2.Location = New System.Drawing.Point(408, 144)
        Me.txtMin2.Name = "txtMin2"
        Me.txtMin2.Size = New System.Drawing.Size(53, 20)
        Me.txtMin2.TabIndex = 113
        '
        'cboDes2
        '
        Me.cboDes2.FormattingEnabled = True
        Me.cboDes2.Location = New System.Drawing.Point(178, 142)
        Me.cboDes2.Name = "cboDes2"
        Me.cboDes2.Size = New System.Drawing.Size(224, 21)
        Me.cboDes2.TabIndex = 112
        '
        'cboairline2
        '
        Me.cboairline2.FormattingEnabled = True
        Me.cboairline2.Location = New System.Drawing.Point(25, 142)
        Me.cboairline2.Name = "cboairline2"
        Me.cboairline2.Size = New System.Drawing.Size(147, 21)
        Me.cboairline2.TabIndex = 111
        '
        'txtBillfee1
        '
        Me.txtBillfee1.Location = New System.Drawing.Point(992, 117)
        Me.txtBillfee1.Name = "txtBillfee1"
        Me.txtBillfee1.Size = New System.Drawing.Size(52, 20)
        Me.txtBillfee1.TabIndex = 110
        '
        'txtOthercharges1
        '
        Me.txtOthercharges1.Location = New System.Drawing.Point(934, 117)
        Me.txtOthercharges1.Name = "txtOthercharges1"
        Me.txtOthercharges1.Size = New System.Drawing.Size(52, 20)
        Me.txtOthercharges1.TabIndex = 108
        '
        'txtwrsc1
        '
        Me.txtwrsc1.Location = New System.Drawing.Point(876, 117)
        Me.txtwrsc1.Name = "txtwrsc1"
        Me.txtwrsc1.Size = New System.Drawing.Size(52, 20)
        Me.txtwrsc1.TabIndex = 106
        '
        'txtFSC1
        '
        Me.txtFSC1.Location = New System.Drawing.Point(818, 117)
        Me.txtFSC1.Name = "txtFSC1"
        Me.txtFSC1.Size = New System.Drawing.Size(52, 20)
        Me.txtFSC1.TabIndex = 104
        '
        'txt10001
        '
        Me.txt10001.Location = New System.Drawing.Point(760, 117)
        Me.txt10001.Name = "txt10001"
        Me.txt10001.Size = New System.Drawing.Size(52, 20)
        Me.txt10001.TabIndex = 102
        '
        'txt5001
        '
        Me.txt5001.Location = New System.Drawing.Point(702, 117)
        Me.txt5001.Name = "txt5001"
        Me.txt5001.Size = New System.Drawing.Size(52, 20)
        Me.txt5001.TabIndex = 100
        '
        'txt3001
        '
        Me.txt3001.Location = New System.Drawing.Point(644, 117)
        Me.txt3001.Name = "txt3001"
        Me.txt3001.Size = New System.Drawing.Size(52, 20)
        Me.txt3001.TabIndex = 98
        '
        'txt1001
        '
        Me.txt1001.Location = New System.Drawing.Point(585, 117)
        Me.txt1001.Name = "txt1001"
        Me.txt1001.Size = New System.Drawing.Size(52, 20)
        Me.txt1001.TabIndex = 96
        '
        'txt451
        '
        Me.txt451.Location = New System.Drawing.Point(527, 118)
        Me.txt451.Name = "txt451"
        Me.txt451.Size = New System.Drawing.Size(52, 20)
        Me.txt451.TabIndex = 94
        '
        'txtN1
        '
        Me.txtN1.Location = New System.Drawing.Point(469, 118)
        Me.txtN1.Name = "txtN1"
        Me.txtN1.Size = New System.Drawing.Size(52, 20)
        Me.txtN1.TabIndex = 92
        '
        'txtMin1
        '
        Me.txtMin1.Location = New System.Drawing.Point(408, 118)
        Me.txtMin1.Name = "txtMin1"
        Me.txtMin1.Size = New System.Drawing.Size(53, 20)
        Me.txtMin1.TabIndex = 90
        '
        'cboDes1
        '
        Me.cboDes1.FormattingEnabled = True
        Me.cboDes1.Location = New System.Drawing.Point(178, 116)
        Me.cboDes1.Name = "cboDes1"
        Me.cboDes1.Size = New System.Drawing.Size(224, 21)
        Me.cboDes1.TabIndex = 89
        '
        'cboairline1
        '
        Me.cboairline1.FormattingEnabled = True
        Me.cboairline1.Location = New System.Drawing.Point(25, 116)
        Me.cboairline1.Name = "cboairline1"
        Me.cboairline1.Size = New System.Drawing.Size(147, 21)
        Me.cboairline1.TabIndex = 87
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
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(993, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Bill Fee"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label13, "Mã Charge")
        '
        'txtBillfee
        '
        Me.txtBillfee.Location = New System.Drawing.Point(992, 90)
        Me.txtBillfee.Name = "txtBillfee"
        Me.txtBillfee.Size = New System.Drawing.Size(52, 20)
        Me.txtBillfee.TabIndex = 58
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(935, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "O. charges"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label12, "Mã Charge")
        '
        'txtOthercharges
        '
        Me.txtOthercharges.Location = New System.Drawing.Point(934, 90)
        Me.txtOthercharges.Name = "txtOthercharges"
        Me.txtOthercharges.Size = New System.Drawing.Size(52, 20)
        Me.txtOthercharges.TabIndex = 56
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(877, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "WRSC "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label11, "Mã Charge")
        '
        'txtwrsc
        '
        Me.txtwrsc.Location = New System.Drawing.Point(876, 90)
        Me.txtwrsc.Name = "txtwrsc"
        Me.txtwrsc.Size = New System.Drawing.Size(52, 20)
        Me.txtwrsc.TabIndex = 54
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(819, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "FSC"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label10, "Mã Charge")
        '
        'txtFSC
        '
        Me.txtFSC.Location = New System.Drawing.Point(818, 90)
        Me.txtFSC.Name = "txtFSC"
        Me.txtFSC.Size = New System.Drawing.Size(52, 20)
        Me.txtFSC.TabIndex = 52
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(761, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "+1000"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label9, "Mã Charge")
        '
        'txt1000
        '
        Me.txt1000.Location = New System.Drawing.Point(760, 90)
        Me.txt1000.Name = "txt1000"
        Me.txt1000.Size = New System.Drawing.Size(52, 20)
        Me.txt1000.TabIndex = 50
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(703, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "+500"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label7, "Mã Charge")
        '
        'txt500
        '
        Me.txt500.Location = New System.Drawing.Point(702, 90)
        Me.txt500.Name = "txt500"
        Me.txt500.Size = New System.Drawing.Size(52, 20)
        Me.txt500.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(645, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "+300"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "Mã Charge")
        '
        'txt300
        '
        Me.txt300.Location = New System.Drawing.Point(644, 90)
        Me.txt300.Name = "txt300"
        Me.txt300.Size = New System.Drawing.Size(52, 20)
        Me.txt300.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(586, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "+100"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label5, "Mã Charge")
        '
        'txt100
        '
        Me.txt100.Location = New System.Drawing.Point(585, 90)
        Me.txt100.Name = "txt100"
        Me.txt100.Size = New System.Drawing.Size(52, 20)
        Me.txt100.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(527, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "+45"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Mã Charge")
        '
        'txt45
        '
        Me.txt45.Location = New System.Drawing.Point(527, 91)
        Me.txt45.Name = "txt45"
        Me.txt45.Size = New System.Drawing.Size(52, 20)
        Me.txt45.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(469, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "N :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label3, "Mã Charge")
        '
        'txtN
        '
        Me.txtN.Location = New System.Drawing.Point(469, 91)
        Me.txtN.Name = "txtN"
        Me.txtN.Size = New System.Drawing.Size(52, 20)
        Me.txtN.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(408, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Min :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label2, "Mã Charge")
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(408, 91)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(53, 20)
        Me.txtMin.TabIndex = 38
        '
        'cboDes
        '
        Me.cboDes.FormattingEnabled = True
        Me.cboDes.Location = New System.Drawing.Point(178, 89)
        Me.cboDes.Name = "cboDes"
        Me.cboDes.Size = New System.Drawing.Size(224, 21)
        Me.cboDes.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(175, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Des :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label1, "Mã Charge")
        '
        'cboairline
        '
        Me.cboairline.FormattingEnabled = True
        Me.cboairline.Location = New System.Drawing.Point(25, 89)
        Me.cboairline.Name = "cboairline"
        Me.cboairline.Size = New System.Drawing.Size(147, 21)
        Me.cboairline.TabIndex = 35
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(22, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Air line :"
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
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txt2pickup1000)
        Me.TabPage2.Controls.Add(Me.txt2pickup500)
        Me.TabPage2.Controls.Add(Me.txt2outboundcustoms1000)
        Me.TabPage2.Controls.Add(Me.txt2pickup300)
        Me.TabPage2.Controls.Add(Me.txt2outboundcustoms500)
        Me.TabPage2.Controls.Add(Me.txt2pickup100)
        Me.TabPage2.Controls.Add(Me.txt2outboundcustoms300)
        Me.TabPage2.Controls.Add(Me.txt2outboundcustoms100)
        Me.TabPage2.Controls.Add(Me.txt2pickup45)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txt2outboundCustoms45)
        Me.TabPage2.Controls.Add(Me.txt2pickupN)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txt2outBoundcustomsN)
        Me.TabPage2.Controls.Add(Me.txt2Fumigation)
        Me.TabPage2.Controls.Add(Me.txt2co)
        Me.TabPage2.Controls.Add(Me.txt2Customs)
        Me.TabPage2.Controls.Add(Me.txt2billfee)
        Me.TabPage2.Controls.Add(Me.txt2TCS)
        Me.TabPage2.Controls.Add(Me.txt2pickupMin)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txt2OutboundCustomsMin)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1188, 236)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2. EXW Charges"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(38, 190)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 142
        Me.Label34.Text = "Fumigation :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(38, 164)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(33, 13)
        Me.Label29.TabIndex = 142
        Me.Label29.Text = "C/O :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(38, 138)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 13)
        Me.Label28.TabIndex = 142
        Me.Label28.Text = "Customs :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(38, 112)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 13)
        Me.Label27.TabIndex = 142
        Me.Label27.Text = "Bill fee :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(38, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 13)
        Me.Label26.TabIndex = 142
        Me.Label26.Text = "TCS :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(38, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "Pickup :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label25, "Mã Charge")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(514, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "+1000"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label18, "Mã Charge")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(456, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 13)
        Me.Label19.TabIndex = 139
        Me.Label19.Text = "+500"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label19, "Mã Charge")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(398, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 137
        Me.Label20.Text = "+300"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label20, "Mã Charge")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(339, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 135
        Me.Label21.Text = "+100"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label21, "Mã Charge")
        '
        'txt2pickup1000
        '
        Me.txt2pickup1000.Location = New System.Drawing.Point(512, 56)
        Me.txt2pickup1000.Name = "txt2pickup1000"
        Me.txt2pickup1000.Size = New System.Drawing.Size(52, 20)
        Me.txt2pickup1000.TabIndex = 134
        '
        'txt2pickup500
        '
        Me.txt2pickup500.Location = New System.Drawing.Point(454, 56)
        Me.txt2pickup500.Name = "txt2pickup500"
        Me.txt2pickup500.Size = New System.Drawing.Size(52, 20)
        Me.txt2pickup500.TabIndex = 134
        '
        'txt2outboundcustoms1000
        '
        Me.txt2outboundcustoms1000.Location = New System.Drawing.Point(512, 30)
        Me.txt2outboundcustoms1000.Name = "txt2outboundcustoms1000"
        Me.txt2outboundcustoms1000.Size = New System.Drawing.Size(52, 20)
        Me.txt2outboundcustoms1000.TabIndex = 134
        '
        'txt2pickup300
        '
        Me.txt2pickup300.Location = New System.Drawing.Point(396, 56)
        Me.txt2pickup300.Name = "txt2pickup300"
        Me.txt2pickup300.Size = New System.Drawing.Size(52, 20)
        Me.txt2pickup300.TabIndex = 134
        '
        'txt2outboundcustoms500
        '
        Me.txt2outboundcustoms500.Location = New System.Drawing.Point(454, 30)
        Me.txt2outboundcustoms500.Name = "txt2outboundcustoms500"
        Me.txt2outboundcustoms500.Size = New System.Drawing.Size(52, 20)
        Me.txt2outboundcustoms500.TabIndex = 134
        '
        'txt2pickup100
        '
        Me.txt2pickup100.Location = New System.Drawing.Point(338, 56)
        Me.txt2pickup100.Name = "txt2pickup100"
        Me.txt2pickup100.Size = New System.Drawing.Size(52, 20)
        Me.txt2pickup100.TabIndex = 134
        '
        'txt2outboundcustoms300
        '
        Me.txt2outboundcustoms300.Location = New System.Drawing.Point(396, 30)
        Me.txt2outboundcustoms300.Name = "txt2outboundcustoms300"
        Me.txt2outboundcustoms300.Size = New System.Drawing.Size(52, 20)
        Me.txt2outboundcustoms300.TabIndex = 134
        '
        'txt2outboundcustoms100
        '
        Me.txt2outboundcustoms100.Location = New System.Drawing.Point(338, 30)
        Me.txt2outboundcustoms100.Name = "txt2outboundcustoms100"
        Me.txt2outboundcustoms100.Size = New System.Drawing.Size(52, 20)
        Me.txt2outboundcustoms100.TabIndex = 134
        '
        'txt2pickup45
        '
        Me.txt2pickup45.Location = New System.Drawing.Point(280, 57)
        Me.txt2pickup45.Name = "txt2pickup45"
        Me.txt2pickup45.Size = New System.Drawing.Size(52, 20)
        Me.txt2pickup45.TabIndex = 132
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(280, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 13)
        Me.Label22.TabIndex = 133
        Me.Label22.Text = "+45"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label22, "Mã Charge")
        '
        'txt2outboundCustoms45
        '
        Me.txt2outboundCustoms45.Location = New System.Drawing.Point(280, 31)
        Me.txt2outboundCustoms45.Name = "txt2outboundCustoms45"
        Me.txt2outboundCustoms45.Size = New System.Drawing.Size(52, 20)
        Me.txt2outboundCustoms45.TabIndex = 132
        '
        'txt2pickupN
        '
        Me.txt2pickupN.Location = New System.Drawing.Point(222, 57)
        Me.txt2pickupN.Name = "txt2pickupN"
        Me.txt2pickupN.Size = New System.Drawing.Size(52, 20)
        Me.txt2pickupN.TabIndex = 130
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(222, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 13)
        Me.Label23.TabIndex = 131
        Me.Label23.Text = "N :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label23, "Mã Charge")
        '
        'txt2outBoundcustomsN
        '
        Me.txt2outBoundcustomsN.Location = New System.Drawing.Point(222, 31)
        Me.txt2outBoundcustomsN.Name = "txt2outBoundcustomsN"
        Me.txt2outBoundcustomsN.Size = New System.Drawing.Size(52, 20)
        Me.txt2outBoundcustomsN.TabIndex = 130
        '
        'txt2Fumigation
        '
        Me.txt2Fumigation.Location = New System.Drawing.Point(161, 187)
        Me.txt2Fumigation.Name = "txt2Fumigation"
        Me.txt2Fumigation.Size = New System.Drawing.Size(53, 20)
        Me.txt2Fumigation.TabIndex = 128
        '
        'txt2co
        '
        Me.txt2co.Location = New System.Drawing.Point(161, 161)
        Me.txt2co.Name = "txt2co"
        Me.txt2co.Size = New System.Drawing.Size(53, 20)
        Me.txt2co.TabIndex = 128
        '
        'txt2Customs
        '
        Me.txt2Customs.Location = New System.Drawing.Point(161, 135)
        Me.txt2Customs.Name = "txt2Customs"
        Me.txt2Customs.Size = New System.Drawing.Size(53, 20)
        Me.txt2Customs.TabIndex = 128
        '
        'txt2billfee
        '
        Me.txt2billfee.Location = New System.Drawing.Point(161, 109)
        Me.txt2billfee.Name = "txt2billfee"
        Me.txt2billfee.Size = New System.Drawing.Size(53, 20)
        Me.txt2billfee.TabIndex = 128
        '
        'txt2TCS
        '
        Me.txt2TCS.Location = New System.Drawing.Point(161, 83)
        Me.txt2TCS.Name = "txt2TCS"
        Me.txt2TCS.Size = New System.Drawing.Size(53, 20)
        Me.txt2TCS.TabIndex = 128
        '
        'txt2pickupMin
        '
        Me.txt2pickupMin.Location = New System.Drawing.Point(161, 57)
        Me.txt2pickupMin.Name = "txt2pickupMin"
        Me.txt2pickupMin.Size = New System.Drawing.Size(53, 20)
        Me.txt2pickupMin.TabIndex = 128
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(161, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 13)
        Me.Label24.TabIndex = 129
        Me.Label24.Text = "Min :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label24, "Mã Charge")
        '
        'txt2OutboundCustomsMin
        '
        Me.txt2OutboundCustomsMin.Location = New System.Drawing.Point(161, 31)
        Me.txt2OutboundCustomsMin.Name = "txt2OutboundCustomsMin"
        Me.txt2OutboundCustomsMin.Size = New System.Drawing.Size(53, 20)
        Me.txt2OutboundCustomsMin.TabIndex = 128
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(38, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 13)
        Me.Label17.TabIndex = 127
        Me.Label17.Text = "Outbound Customs :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label17, "Mã Charge")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.txt3inboundcustoms1000)
        Me.TabPage3.Controls.Add(Me.txt3inboundcustoms500)
        Me.TabPage3.Controls.Add(Me.txt3delivery1000)
        Me.TabPage3.Controls.Add(Me.txt3delivery500)
        Me.TabPage3.Controls.Add(Me.txt3delivery300)
        Me.TabPage3.Controls.Add(Me.txt3delivery100)
        Me.TabPage3.Controls.Add(Me.txt3inboundcustoms300)
        Me.TabPage3.Controls.Add(Me.txt3inboundcustoms100)
        Me.TabPage3.Controls.Add(Me.txt3delivery45)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.txt3inboundcustoms45)
        Me.TabPage3.Controls.Add(Me.txt3deliveryN)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.txt3inboundcustomsN)
        Me.TabPage3.Controls.Add(Me.txt3Customsfee)
        Me.TabPage3.Controls.Add(Me.txt3handlingFee)
        Me.TabPage3.Controls.Add(Me.txt3dofee)
        Me.TabPage3.Controls.Add(Me.txt3tcsfee)
        Me.TabPage3.Controls.Add(Me.txt3deliverymin)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.txt3inboundCustomsMin)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1188, 236)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3. DDU Charges"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(32, 162)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 13)
        Me.Label36.TabIndex = 171
        Me.Label36.Text = "Customs Fee :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(32, 136)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 13)
        Me.Label37.TabIndex = 170
        Me.Label37.Text = "Handling :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(32, 110)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(34, 13)
        Me.Label38.TabIndex = 175
        Me.Label38.Text = "D/O :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(32, 84)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(34, 13)
        Me.Label39.TabIndex = 174
        Me.Label39.Text = "TCS :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(32, 58)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(51, 13)
        Me.Label40.TabIndex = 173
        Me.Label40.Text = "Delivery :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label40, "Mã Charge")
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(508, 13)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 13)
        Me.Label41.TabIndex = 169
        Me.Label41.Text = "+1000"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label41, "Mã Charge")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(450, 13)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(31, 13)
        Me.Label42.TabIndex = 168
        Me.Label42.Text = "+500"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label42, "Mã Charge")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(392, 13)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(31, 13)
        Me.Label43.TabIndex = 167
        Me.Label43.Text = "+300"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label43, "Mã Charge")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(333, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(31, 13)
        Me.Label44.TabIndex = 166
        Me.Label44.Text = "+100"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label44, "Mã Charge")
        '
        'txt3inboundcustoms1000
        '
        Me.txt3inboundcustoms1000.Location = New System.Drawing.Point(506, 28)
        Me.txt3inboundcustoms1000.Name = "txt3inboundcustoms1000"
        Me.txt3inboundcustoms1000.Size = New System.Drawing.Size(52, 20)
        Me.txt3inboundcustoms1000.TabIndex = 160
        '
        'txt3inboundcustoms500
        '
        Me.txt3inboundcustoms500.Location = New System.Drawing.Point(448, 28)
        Me.txt3inboundcustoms500.Name = "txt3inboundcustoms500"
        Me.txt3inboundcustoms500.Size = New System.Drawing.Size(52, 20)
        Me.txt3inboundcustoms500.TabIndex = 164
        '
        'txt3delivery1000
        '
        Me.txt3delivery1000.Location = New System.Drawing.Point(506, 54)
        Me.txt3delivery1000.Name = "txt3delivery1000"
        Me.txt3delivery1000.Size = New System.Drawing.Size(52, 20)
        Me.txt3delivery1000.TabIndex = 163
        '
        'txt3delivery500
        '
        Me.txt3delivery500.Location = New System.Drawing.Point(448, 54)
        Me.txt3delivery500.Name = "txt3delivery500"
        Me.txt3delivery500.Size = New System.Drawing.Size(52, 20)
        Me.txt3delivery500.TabIndex = 163
        '
        'txt3delivery300
        '
        Me.txt3delivery300.Location = New System.Drawing.Point(390, 54)
        Me.txt3delivery300.Name = "txt3delivery300"
        Me.txt3delivery300.Size = New System.Drawing.Size(52, 20)
        Me.txt3delivery300.TabIndex = 163
        '
        'txt3delivery100
        '
        Me.txt3delivery100.Location = New System.Drawing.Point(332, 54)
        Me.txt3delivery100.Name = "txt3delivery100"
        Me.txt3delivery100.Size = New System.Drawing.Size(52, 20)
        Me.txt3delivery100.TabIndex = 163
        '
        'txt3inboundcustoms300
        '
        Me.txt3inboundcustoms300.Location = New System.Drawing.Point(390, 28)
        Me.txt3inboundcustoms300.Name = "txt3inboundcustoms300"
        Me.txt3inboundcustoms300.Size = New System.Drawing.Size(52, 20)
        Me.txt3inboundcustoms300.TabIndex = 159
        '
        'txt3inboundcustoms100
        '
        Me.txt3inboundcustoms100.Location = New System.Drawing.Point(332, 28)
        Me.txt3inboundcustoms100.Name = "txt3inboundcustoms100"
        Me.txt3inboundcustoms100.Size = New System.Drawing.Size(52, 20)
        Me.txt3inboundcustoms100.TabIndex = 158
        '
        'txt3delivery45
        '
        Me.txt3delivery45.Location = New System.Drawing.Point(274, 55)
        Me.txt3delivery45.Name = "txt3delivery45"
        Me.txt3delivery45.Size = New System.Drawing.Size(52, 20)
        Me.txt3delivery45.TabIndex = 155
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(274, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(25, 13)
        Me.Label45.TabIndex = 157
        Me.Label45.Text = "+45"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label45, "Mã Charge")
        '
        'txt3inboundcustoms45
        '
        Me.txt3inboundcustoms45.Location = New System.Drawing.Point(274, 29)
        Me.txt3inboundcustoms45.Name = "txt3inboundcustoms45"
        Me.txt3inboundcustoms45.Size = New System.Drawing.Size(52, 20)
        Me.txt3inboundcustoms45.TabIndex = 156
        '
        'txt3deliveryN
        '
        Me.txt3deliveryN.Location = New System.Drawing.Point(216, 55)
        Me.txt3deliveryN.Name = "txt3deliveryN"
        Me.txt3deliveryN.Size = New System.Drawing.Size(52, 20)
        Me.txt3deliveryN.TabIndex = 152
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(216, 13)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(21, 13)
        Me.Label46.TabIndex = 154
        Me.Label46.Text = "N :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label46, "Mã Charge")
        '
        'txt3inboundcustomsN
        '
        Me.txt3inboundcustomsN.Location = New System.Drawing.Point(216, 29)
        Me.txt3inboundcustomsN.Name = "txt3inboundcustomsN"
        Me.txt3inboundcustomsN.Size = New System.Drawing.Size(52, 20)
        Me.txt3inboundcustomsN.TabIndex = 153
        '
        'txt3Customsfee
        '
        Me.txt3Customsfee.Location = New System.Drawing.Point(155, 159)
        Me.txt3Customsfee.Name = "txt3Customsfee"
        Me.txt3Customsfee.Size = New System.Drawing.Size(53, 20)
        Me.txt3Customsfee.TabIndex = 149
        '
        'txt3handlingFee
        '
        Me.txt3handlingFee.Location = New System.Drawing.Point(155, 133)
        Me.txt3handlingFee.Name = "txt3handlingFee"
        Me.txt3handlingFee.Size = New System.Drawing.Size(53, 20)
        Me.txt3handlingFee.TabIndex = 149
        '
        'txt3dofee
        '
        Me.txt3dofee.Location = New System.Drawing.Point(155, 107)
        Me.txt3dofee.Name = "txt3dofee"
        Me.txt3dofee.Size = New System.Drawing.Size(53, 20)
        Me.txt3dofee.TabIndex = 149
        '
        'txt3tcsfee
        '
        Me.txt3tcsfee.Location = New System.Drawing.Point(155, 81)
        Me.txt3tcsfee.Name = "txt3tcsfee"
        Me.txt3tcsfee.Size = New System.Drawing.Size(53, 20)
        Me.txt3tcsfee.TabIndex = 149
        '
        'txt3deliverymin
        '
        Me.txt3deliverymin.Location = New System.Drawing.Point(155, 55)
        Me.txt3deliverymin.Name = "txt3deliverymin"
        Me.txt3deliverymin.Size = New System.Drawing.Size(53, 20)
        Me.txt3deliverymin.TabIndex = 149
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(155, 13)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 13)
        Me.Label47.TabIndex = 151
        Me.Label47.Text = "Min :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label47, "Mã Charge")
        '
        'txt3inboundCustomsMin
        '
        Me.txt3inboundCustomsMin.Location = New System.Drawing.Point(155, 29)
        Me.txt3inboundCustomsMin.Name = "txt3inboundCustomsMin"
        Me.txt3inboundCustomsMin.Size = New System.Drawing.Size(53, 20)
        Me.txt3inboundCustomsMin.TabIndex = 148
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(32, 32)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(95, 13)
        Me.Label48.TabIndex = 143
        Me.Label48.Text = "Inbound Customs :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label48, "Mã Charge")
        '
        'dgdCharge
        '
        Me.dgdCharge.AllowUserToAddRows = False
        Me.dgdCharge.AllowUserToDeleteRows = False
        Me.dgdCharge.AllowUserToResizeRows = False
        Me.dgdCharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCharge.BackgroundColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.customerid, Me.company, Me.ServiceCode, Me.ProposalNo, Me._date, Me.effdate, Me.sale, Me.airline, Me.des, Me.min, Me.N, Me._45, Me._100, Me._300, Me._500, Me._1000, Me.FSC, Me.WRSC, Me.Othercharges, Me.BillFee, Me.Airline1, Me.des1, Me.Min1, Me.n1, Me._451, Me._1001, Me._3001, Me._5001, Me._10001, Me.fsc1, Me.wrsc1, Me.Othercharges1, Me.billfee1, Me.airline2, Me.des2, Me.min2, Me.n2, Me._452, Me._1002, Me._3002, Me._5002, Me._10002, Me.fsc2, Me.Wrsc2, Me.othercharges2, Me.Billfee2, Me.Note, Me.validity, Me._2OutboundCustomsMin, Me._2outBoundcustomsN, Me._2outBoundcustoms45, Me._2outBoundcustoms100, Me._2outBoundcustoms300, Me._2outBoundcustoms500, Me._2outBoundcustoms1000, Me._2pickupMin, Me._2pickupN, Me._2pickup45, Me._2Pickup100, Me._2pickup300, Me._2pickup500, Me._2pickup1000, Me._2TCS, Me._2Billfee, Me._2customs, Me._2co, Me._2Fumigation, Me._3inboundCustomsMin, Me._3inboundcustomsN, Me._3inboundcustoms45, Me._3inboundcustoms100, Me._3inboundcustoms300, Me._3inboundcustoms500, Me._3inboundcustoms1000, Me._3deliverymin, Me._3deliveryN, Me._3Delivery45, Me._3Delivery100, Me._3Delivery300, Me._3Delivery500, Me._3delivery1000, Me._3tcsfee, Me._3dofee, Me._3handling, Me._3Customsfee, Me.Approve, Me.Continued, Me.Editable, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCharge.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgdCharge.Location = New System.Drawing.Point(14, 30)
        Me.dgdCharge.Name = "dgdCharge"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgdCharge.Size = New System.Drawing.Size(1196, 233)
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
        'airline
        '
        Me.airline.DataPropertyName = "airline"
        Me.airline.HeaderText = "Air line"
        Me.airline.Name = "airline"
        '
        'des
        '
        Me.des.DataPropertyName = "des"
        Me.des.HeaderText = "Des."
        Me.des.Name = "des"
        '
        'min
        '
        Me.min.DataPropertyName = "min"
        Me.min.HeaderText = "Min"
        Me.min.Name = "min"
        '
        'N
        '
        Me.N.DataPropertyName = "n"
        Me.N.HeaderText = "N"
        Me.N.Name = "N"
        '
        '_45
        '
        Me._45.DataPropertyName = "45"
        Me._45.HeaderText = "+45"
        Me._45.Name = "_45"
        '
        '_100
        '
        Me._100.DataPropertyName = "100"
        Me._100.HeaderText = "+100"
        Me._100.Name = "_100"
        '
        '_300
        '
        Me._300.DataPropertyName = "300"
        Me._300.HeaderText = "+300"
        Me._300.Name = "_300"
        '
        '_500
        '
        Me._500.DataPropertyName = "500"
        Me._500.HeaderText = "+500"
        Me._500.Name = "_500"
        '
        '_1000
        '
        Me._1000.DataPropertyName = "1000"
        Me._1000.HeaderText = "+1000"
        Me._1000.Name = "_1000"
        '
        'FSC
        '
        Me.FSC.DataPropertyName = "fsc"
        Me.FSC.HeaderText = "FSC"
        Me.FSC.Name = "FSC"
        '
        'WRSC
        '
        Me.WRSC.DataPropertyName = "wrsc"
        Me.WRSC.HeaderText = "WRSC"
        Me.WRSC.Name = "WRSC"
        '
        'Othercharges
        '
        Me.Othercharges.DataPropertyName = "Othercharges"
        Me.Othercharges.HeaderText = "Other Charges"
        Me.Othercharges.Name = "Othercharges"
        '
        'BillFee
        '
        Me.BillFee.DataPropertyName = "billfee"
        Me.BillFee.HeaderText = "Bill Fee"
        Me.BillFee.Name = "BillFee"
        '
        'Airline1
        '
        Me.Airline1.DataPropertyName = "airline1"
        Me.Airline1.HeaderText = "Air Line"
        Me.Airline1.Name = "Airline1"
        '
        'des1
        '
        Me.des1.DataPropertyName = "des1"
        Me.des1.HeaderText = "Des"
        Me.des1.Name = "des1"
        '
        'Min1
        '
        Me.Min1.DataPropertyName = "min1"
        Me.Min1.HeaderText = "Min"
        Me.Min1.Name = "Min1"
        '
        'n1
        '
        Me.n1.DataPropertyName = "n1"
        Me.n1.HeaderText = "N"
        Me.n1.Name = "n1"
        '
        '_451
        '
        Me._451.DataPropertyName = "451"
        Me._451.HeaderText = "+45"
        Me._451.Name = "_451"
        '
        '_1001
        '
        Me._1001.DataPropertyName = "1001"
        Me._1001.HeaderText = "+100"
        Me._1001.Name = "_1001"
        '
        '_3001
        '
        Me._3001.DataPropertyName = "3001"
        Me._3001.HeaderText = "+300"
        Me._3001.Name = "_3001"
        '
        '_5001
        '
        Me._5001.DataPropertyName = "5001"
        Me._5001.HeaderText = "+500"
        Me._5001.Name = "_5001"
        '
        '_10001
        '
        Me._10001.DataPropertyName = "10001"
        Me._10001.HeaderText = "+1000"
        Me._10001.Name = "_10001"
        '
        'fsc1
        '
        Me.fsc1.DataPropertyName = "fsc1"
        Me.fsc1.HeaderText = "FSC"
        Me.fsc1.Name = "fsc1"
        '
        'wrsc1
        '
        Me.wrsc1.DataPropertyName = "wrsc1"
        Me.wrsc1.HeaderText = "WRSC"
        Me.wrsc1.Name = "wrsc1"
        '
        'Othercharges1
        '
        Me.Othercharges1.DataPropertyName = "othercharges1"
        Me.Othercharges1.HeaderText = "Other charges"
        Me.Othercharges1.Name = "Othercharges1"
        '
        'billfee1
        '
        Me.billfee1.DataPropertyName = "billfee1"
        Me.billfee1.HeaderText = "Bill fee"
        Me.billfee1.Name = "billfee1"
        '
        'airline2
        '
        Me.airline2.DataPropertyName = "airline2"
        Me.airline2.HeaderText = "Air line"
        Me.airline2.Name = "airline2"
        '
        'des2
        '
        Me.des2.DataPropertyName = "des2"
        Me.des2.HeaderText = "Des"
        Me.des2.Name = "des2"
        '
        'min2
        '
        Me.min2.DataPropertyName = "min2"
        Me.min2.HeaderText = "Min"
        Me.min2.Name = "min2"
        '
        'n2
        '
        Me.n2.DataPropertyName = "n2"
        Me.n2.HeaderText = "N"
        Me.n2.Name = "n2"
        '
        '_452
        '
        Me._452.DataPropertyName = "452"
        Me._452.HeaderText = "+45"
        Me._452.Name = "_452"
        '
        '_1002
        '
        Me._1002.DataPropertyName = "1002"
        Me._1002.HeaderText = "+100"
        Me._1002.Name = "_1002"
        '
        '_3002
        '
        Me._3002.DataPropertyName = "3002"
        Me._3002.HeaderText = "+300"
        Me._3002.Name = "_3002"
        '
        '_5002
        '
        Me._5002.DataPropertyName = "5002"
        Me._5002.HeaderText = "+500"
        Me._5002.Name = "_5002"
        '
        '_10002
        '
        Me._10002.DataPropertyName = "10002"
        Me._10002.HeaderText = "+1000"
        Me._10002.Name = "_10002"
        '
        'fsc2
        '
        Me.fsc2.DataPropertyName = "fsc2"
        Me.fsc2.HeaderText = "FSC"
        Me.fsc2.Name = "fsc2"
        '
        'Wrsc2
        '
        Me.Wrsc2.DataPropertyName = "wrsc2"
        Me.Wrsc2.HeaderText = "WRSC"
        Me.Wrsc2.Name = "Wrsc2"
        '
        'othercharges2
        '
        Me.othercharges2.DataPropertyName = "othercharges2"
        Me.othercharges2.HeaderText = "Other charges"
        Me.othercharges2.Name = "othercharges2"
        '
        'Billfee2
        '
        Me.Billfee2.DataPropertyName = "billfee2"
        Me.Billfee2.HeaderText = "Bill Fee"
        Me.Billfee2.Name = "Billfee2"
        '
        'Note
        '
        Me.Note.DataPropertyName = "note"
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        '
        'validity
        '
        Me.validity.DataPropertyName = "VALIDITY"
        Me.validity.HeaderText = "Validity"
        Me.validity.Name = "validity"
        '
        '_2OutboundCustomsMin
        '
        Me._2OutboundCustomsMin.DataPropertyName = "2-outboundcustomsmin"
        Me._2OutboundCustomsMin.HeaderText = "EXW Outbound Customs Min"
        Me._2OutboundCustomsMin.Name = "_2OutboundCustomsMin"
        '
        '_2outBoundcustomsN
        '
        Me._2outBoundcustomsN.DataPropertyName = "2-outboundcustomsN"
        Me._2outBoundcustomsN.HeaderText = "EXW OutBound Customs N"
        Me._2outBoundcustomsN.Name = "_2outBoundcustomsN"
        '
        '_2outBoundcustoms45
        '
        Me._2outBoundcustoms45.DataPropertyName = "2-outboundcustoms45"
        Me._2outBoundcustoms45.HeaderText = "EXW OutBound Customs N"
        Me._2outBoundcustoms45.Name = "_2outBoundcustoms45"
        '
        '_2outBoundcustoms100
        '
        Me._2outBoundcustoms100.DataPropertyName = "2-outboundcustoms100"
        Me._2outBoundcustoms100.HeaderText = "EXW OutBound Customs 100"
        Me._2outBoundcustoms100.Name = "_2outBoundcustoms100"
        '
        '_2outBoundcustoms300
        '
        Me._2outBoundcustoms300.DataPropertyName = "2-outboundcustoms300"
        Me._2outBoundcustoms300.HeaderText = "EXW OutBound Customs 300"
        Me._2outBoundcustoms300.Name = "_2outBoundcustoms300"
        '
        '_2outBoundcustoms500
        '
        Me._2outBoundcustoms500.DataPropertyName = "2-outboundcustoms500"
        Me._2outBoundcustoms500.HeaderText = "EXW OutBound Customs 500"
        Me._2outBoundcustoms500.Name = "_2outBoundcustoms500"
        '
        '_2outBoundcustoms1000
        '
        Me._2outBoundcustoms1000.DataPropertyName = "2-outboundcustoms1000"
        Me._2outBoundcustoms1000.HeaderText = "EXW OutBound Customs 1000"
        Me._2outBoundcustoms1000.Name = "_2outBoundcustoms1000"
        '
        '_2pickupMin
        '
        Me._2pickupMin.DataPropertyName = "2-pickupmin"
        Me._2pickupMin.HeaderText = "EXW Pickup Min"
        Me._2pickupMin.Name = "_2pickupMin"
        '
        '_2pickupN
        '
        Me._2pickupN.DataPropertyName = "2-pickupN"
        Me._2pickupN.HeaderText = "EXW Pickup N"
        Me._2pickupN.Name = "_2pickupN"
        '
        '_2pickup45
        '
        Me._2pickup45.DataPropertyName = "2-pickup45"
        Me._2pickup45.HeaderText = "EXW Pickup 45"
        Me._2pickup45.Name = "_2pickup45"
        '
        '_2Pickup100
        '
        Me._2Pickup100.DataPropertyName = "2-pickup100"
        Me._2Pickup100.HeaderText = "EXW Pickup 100"
        Me._2Pickup100.Name = "_2Pickup100"
        '
        '_2pickup300
        '
        Me._2pickup300.DataPropertyName = "2-pickup300"
        Me._2pickup300.HeaderText = "EXW Pickup 300"
        Me._2pickup300.Name = "_2pickup300"
        '
        '_2pickup500
        '
        Me._2pickup500.DataPropertyName = "2-pickup500"
        Me._2pickup500.HeaderText = "EXW Pickup 500"
        Me._2pickup500.Name = "_2pickup500"
        '
        '_2pickup1000
        '
        Me._2pickup1000.DataPropertyName = "2-pickup1000"
        Me._2pickup1000.HeaderText = "EXW Pickup 1000"
        Me._2pickup1000.Name = "_2pickup1000"
        '
        '_2TCS
        '
        Me._2TCS.DataPropertyName = "2-TCS"
        Me._2TCS.HeaderText = "EXW TCS"
        Me._2TCS.Name = "_2TCS"
        '
        '_2Billfee
        '
        Me._2Billfee.DataPropertyName = "2-BillFee"
        Me._2Billfee.HeaderText = "EXW Bill fee"
        Me._2Billfee.Name = "_2Billfee"
        '
        '_2customs
        '
        Me._2customs.DataPropertyName = "2-Customs"
        Me._2customs.HeaderText = "EXW Customs"
        Me._2customs.Name = "_2customs"
        '
        '_2co
        '
        Me._2co.DataPropertyName = "2-CO"
        Me._2co.HeaderText = "EXW C/O"
        Me._2co.Name = "_2co"
        '
        '_2Fumigation
        '
        Me._2Fumigation.DataPropertyName = "2-Fumigation"
        Me._2Fumigation.HeaderText = "EXW Fumigation"
        Me._2Fumigation.Name = "_2Fumigation"
        '
        '_3inboundCustomsMin
        '
        Me._3inboundCustomsMin.DataPropertyName = "3-inboundcustomsmin"
        Me._3inboundCustomsMin.HeaderText = "DDU Inbound Customs Min"
        Me._3inboundCustomsMin.Name = "_3inboundCustomsMin"
        '
        '_3inboundcustomsN
        '
        Me._3inboundcustomsN.DataPropertyName = "3-inboundcustomsn"
        Me._3inboundcustomsN.HeaderText = "DDU Inbound Customs N"
        Me._3inboundcustomsN.Name = "_3inboundcustomsN"
        '
        '_3inboundcustoms45
        '
        Me._3inboundcustoms45.DataPropertyName = "3-inboundcustoms45"
        Me._3inboundcustoms45.HeaderText = "DDU Inbound Customs 45"
        Me._3inboundcustoms45.Name = "_3inboundcustoms45"
        '
        '_3inboundcustoms100
        '
        Me._3inboundcustoms100.DataPropertyName = "3-inboundcustoms100"
        Me._3inboundcustoms100.HeaderText = "DDU Inbound Customs 100"
        Me._3inboundcustoms100.Name = "_3inboundcustoms100"
        '
        '_3inboundcustoms300
        '
        Me._3inboundcustoms300.DataPropertyName = "3-inboundcustoms300"
        Me._3inboundcustoms300.HeaderText = "DDU Inbound Customs 300"
        Me._3inboundcustoms300.Name = "_3inboundcustoms300"
        '
        '_3inboundcustoms500
        '
        Me._3inboundcustoms500.DataPropertyName = "3-inboundcustoms500"
        Me._3inboundcustoms500.HeaderText = "DDU Inbound Customs 500"
        Me._3inboundcustoms500.Name = "_3inboundcustoms500"
        '
        '_3inboundcustoms1000
        '
        Me._3inboundcustoms1000.DataPropertyName = "3-inboundcustoms1000"
        Me._3inboundcustoms1000.HeaderText = "DDU Inbound Customs 1000"
        Me._3inboundcustoms1000.Name = "_3inboundcustoms1000"
        '
        '_3deliverymin
        '
        Me._3deliverymin.DataPropertyName = "3-deliveryMin"
        Me._3deliverymin.HeaderText = "DDU Delivery Min"
        Me._3deliverymin.Name = "_3deliverymin"
        '
        '_3deliveryN
        '
        Me._3deliveryN.DataPropertyName = "3-deliveryN"
        Me._3deliveryN.HeaderText = "DDU Delivery N"
        Me._3deliveryN.Name = "_3deliveryN"
        '
        '_3Delivery45
        '
        Me._3Delivery45.DataPropertyName = "3-delivery45"
        Me._3Delivery45.HeaderText = "DDU Delivery 45"
        Me._3Delivery45.Name = "_3Delivery45"
        '
        '_3Delivery100
        '
        Me._3Delivery100.DataPropertyName = "3-delivery100"
        Me._3Delivery100.HeaderText = "DDU Delivery 100"
        Me._3Delivery100.Name = "_3Delivery100"
        '
        '_3Delivery300
        '
        Me._3Delivery300.DataPropertyName = "3-delivery300"
        Me._3Delivery300.HeaderText = "DDU Delivery 300"
        Me._3Delivery300.Name = "_3Delivery300"
        '
        '_3Delivery500
        '
        Me._3Delivery500.DataPropertyName = "3-delivery500"
        Me._3Delivery500.HeaderText = "DDU Delivery 500"
        Me._3Delivery500.Name = "_3Delivery500"
        '
        '_3delivery1000
        '
        Me._3delivery1000.DataPropertyName = "3-delivery1000"
        Me._3delivery1000.HeaderText = "DDU Delivery 1000"
        Me._3delivery1000.Name = "_3delivery1000"
        '
        '_3tcsfee
        '
        Me._3tcsfee.DataPropertyName = "3-tcsfee"
        Me._3tcsfee.HeaderText = "DDU TCS Fee"
        Me._3tcsfee.Name = "_3tcsfee"
        '
        '_3dofee
        '
        Me._3dofee.DataPropertyName = "3-dOFee"
        Me._3dofee.HeaderText = "DDU D/O Fee"
        Me._3dofee.Name = "_3dofee"
        '
        '_3handling
        '
        Me._3handling.DataPropertyName = "3-handlingFee"
        Me._3handling.HeaderText = "DDU Handling"
        Me._3handling.Name = "_3handling"
        '
        '_3Customsfee
        '
        Me._3Customsfee.DataPropertyName = "3-Customsfee"
        Me._3Customsfee.HeaderText = "DDU Customs fee"
        Me._3Customsfee.Name = "_3Customsfee"
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.NullValue = False
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle2
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.ToolTipText = "Duyệt"
        Me.Approve.Width = 79
        '
        'Continued
        '
        Me.Continued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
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
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserUpdate"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle3
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserId.Width = 95
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "dateUpdate"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle4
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
        Me.MenuStrip.Size = New System.Drawing.Size(1222, 24)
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
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(104, 205)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 35
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(21, 205)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 34
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmProposalOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1222, 543)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdCharge)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProposalOther"
        Me.Text = "Proposal Other"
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

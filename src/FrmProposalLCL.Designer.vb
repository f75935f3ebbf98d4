<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProposalLCL
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProposalLCL))
        Me.fraUpdate = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.txttransittime = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txt1cbm = New System.Windows.Forms.TextBox
        Me.cbopoD = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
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
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtpeffdate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.cboPOL = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.lblChargeCode = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtcustomsfee2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtebs = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCFS2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTHC2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtadd2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtUpto2 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtVolume2 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCustomsFee = New System.Windows.Forms.TextBox
        Me.txtdo = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txthandling = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtcic3 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtcfs3 = New System.Windows.Forms.TextBox
        Me.txtTHC3 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtadd3 = New System.Windows.Forms.TextBox
        Me.txtupto3 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtVolume3 = New System.Windows.Forms.TextBox
        Me.dgdCharge = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProposalNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.effdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Min = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._1CBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.note = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.transittime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2upto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2add = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2thc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2cfs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2ebs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._2customsfee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3Upto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3add = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3thc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3cfs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._3cic = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.handling = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._DO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customsfee = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.fraUpdate.Location = New System.Drawing.Point(14, 280)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.SelectedIndex = 0
        Me.fraUpdate.Size = New System.Drawing.Size(1002, 262)
        Me.fraUpdate.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txttransittime)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cmdCancel)
        Me.TabPage1.Controls.Add(Me.cmdOK)
        Me.TabPage1.Controls.Add(Me.txt1cbm)
        Me.TabPage1.Controls.Add(Me.cbopoD)
        Me.TabPage1.Controls.Add(Me.Label8)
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
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.dtpeffdate)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtMin)
        Me.TabPage1.Controls.Add(Me.cboPOL)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cboCustomer)
        Me.TabPage1.Controls.Add(Me.lblChargeCode)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(994, 236)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1. Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(431, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 141
        Me.Label4.Text = "Transit time :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttransittime
        '
        Me.txttransittime.Location = New System.Drawing.Point(515, 188)
        Me.txttransittime.Name = "txttransittime"
        Me.txttransittime.Size = New System.Drawing.Size(288, 20)
        Me.txttransittime.TabIndex = 140
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(225, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 139
        Me.Label3.Text = "1 CBM :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(109, 199)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 35
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(26, 199)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 34
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txt1cbm
        '
        Me.txt1cbm.Location = New System.Drawing.Point(275, 125)
        Me.txt1cbm.Name = "txt1cbm"
        Me.txt1cbm.Size = New System.Drawing.Size(53, 20)
        Me.txt1cbm.TabIndex = 138
        '
        'cbopoD
        '
        Me.cbopoD.FormattingEnabled = True
        Me.cbopoD.Location = New System.Drawing.Point(104, 98)
        Me.cbopoD.Name = "cbopoD"
        Me.cbopoD.Size = New System.Drawing.Size(224, 21)
        Me.cbopoD.TabIndex = 137
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(62, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "POD :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label30.Location = New System.Drawing.Point(480, 37)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 13)
        Me.Label30.TabIndex = 129
        Me.Label30.Text = "Sale :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbosale
        '
        Me.cbosale.FormattingEnabled = True
        Me.cbosale.Location = New System.Drawing.Point(543, 32)
        Me.cbosale.Name = "cbosale"
        Me.cbosale.Size = New System.Drawing.Size(288, 21)
        Me.cbosale.TabIndex = 128
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(452, 165)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 127
        Me.Label16.Text = "Validity :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValidity
        '
        Me.txtValidity.Location = New System.Drawing.Point(515, 161)
        Me.txtValidity.Name = "txtValidity"
        Me.txtValidity.Size = New System.Drawing.Size(288, 20)
        Me.txtValidity.TabIndex = 126
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(41, 165)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 125
        Me.Label15.Text = "Note :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(104, 161)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(288, 20)
        Me.txtNote.TabIndex = 124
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
        '
        'dtpeffdate
        '
        Me.dtpeffdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpeffdate.Location = New System.Drawing.Point(728, 6)
        Me.dtpeffdate.Name = "dtpeffdate"
        Me.dtpeffdate.Size = New System.Drawing.Size(103, 20)
        Me.dtpeffdate.TabIndex = 60
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(62, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Min :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(104, 125)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(53, 20)
        Me.txtMin.TabIndex = 38
        '
        'cboPOL
        '
        Me.cboPOL.FormattingEnabled = True
        Me.cboPOL.Location = New System.Drawing.Point(104, 71)
        Me.cboPOL.Name = "cboPOL"
        Me.cboPOL.Size = New System.Drawing.Size(224, 21)
        Me.cboPOL.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(62, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "POL :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txtcustomsfee2)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtebs)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.txtCFS2)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtTHC2)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtadd2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtUpto2)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtVolume2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1153, 236)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2. EXW Charges"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(17, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 139
        Me.Label11.Text = "Customs Fee :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcustomsfee2
        '
        Me.txtcustomsfee2.Location = New System.Drawing.Point(104, 172)
        Me.txtcustomsfee2.Name = "txtcustomsfee2"
        Me.txtcustomsfee2.Size = New System.Drawing.Size(107, 20)
        Me.txtcustomsfee2.TabIndex = 138
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(17, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 137
        Me.Label10.Text = "EBS :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtebs
        '
        Me.txtebs.Location = New System.Drawing.Point(104, 146)
        Me.txtebs.Name = "txtebs"
        Me.txtebs.Size = New System.Drawing.Size(107, 20)
        Me.txtebs.TabIndex = 136
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(17, 123)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 135
        Me.Label9.Text = "CFS :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCFS2
        '
        Me.txtCFS2.Location = New System.Drawing.Point(104, 120)
        Me.txtCFS2.Name = "txtCFS2"
        Me.txtCFS2.Size = New System.Drawing.Size(107, 20)
        Me.txtCFS2.TabIndex = 134
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(17, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 133
        Me.Label7.Text = "THC :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTHC2
        '
        Me.txtTHC2.Location = New System.Drawing.Point(104, 94)
        Me.txtTHC2.Name = "txtTHC2"
        Me.txtTHC2.Size = New System.Drawing.Size(107, 20)
        Me.txtTHC2.TabIndex = 132
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(17, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 131
        Me.Label6.Text = "Add :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtadd2
        '
        Me.txtadd2.Location = New System.Drawing.Point(104, 68)
        Me.txtadd2.Name = "txtadd2"
        Me.txtadd2.Size = New System.Drawing.Size(107, 20)
        Me.txtadd2.TabIndex = 130
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(17, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "Up to :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUpto2
        '
        Me.txtUpto2.Location = New System.Drawing.Point(104, 42)
        Me.txtUpto2.Name = "txtUpto2"
        Me.txtUpto2.Size = New System.Drawing.Size(107, 20)
        Me.txtUpto2.TabIndex = 128
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(17, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 127
        Me.Label17.Text = "Volume :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVolume2
        '
        Me.txtVolume2.Location = New System.Drawing.Point(104, 16)
        Me.txtVolume2.Name = "txtVolume2"
        Me.txtVolume2.Size = New System.Drawing.Size(107, 20)
        Me.txtVolume2.TabIndex = 126
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.txtCustomsFee)
        Me.TabPage3.Controls.Add(Me.txtdo)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.txthandling)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.txtcic3)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.txtcfs3)
        Me.TabPage3.Controls.Add(Me.txtTHC3)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.txtadd3)
        Me.TabPage3.Controls.Add(Me.txtupto3)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.txtVolume3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1153, 236)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3. DDU Charges"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(280, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "Customs Fee :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(280, 46)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 147
        Me.Label23.Text = "DO :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomsFee
        '
        Me.txtCustomsFee.Location = New System.Drawing.Point(367, 69)
        Me.txtCustomsFee.Name = "txtCustomsFee"
        Me.txtCustomsFee.Size = New System.Drawing.Size(107, 20)
        Me.txtCustomsFee.TabIndex = 146
        '
        'txtdo
        '
        Me.txtdo.Location = New System.Drawing.Point(367, 43)
        Me.txtdo.Name = "txtdo"
        Me.txtdo.Size = New System.Drawing.Size(107, 20)
        Me.txtdo.TabIndex = 146
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(280, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 145
        Me.Label22.Text = "Handling :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txthandling
        '
        Me.txthandling.Location = New System.Drawing.Point(367, 17)
        Me.txthandling.Name = "txthandling"
        Me.txthandling.Size = New System.Drawing.Size(107, 20)
        Me.txthandling.TabIndex = 144
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(27, 150)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 13)
        Me.Label21.TabIndex = 143
        Me.Label21.Text = "CIC :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcic3
        '
        Me.txtcic3.Location = New System.Drawing.Point(114, 147)
        Me.txtcic3.Name = "txtcic3"
        Me.txtcic3.Size = New System.Drawing.Size(107, 20)
        Me.txtcic3.TabIndex = 142
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(27, 124)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 141
        Me.Label20.Text = "CFS :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(27, 98)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 141
        Me.Label19.Text = "THC :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcfs3
        '
        Me.txtcfs3.Location = New System.Drawing.Point(114, 121)
        Me.txtcfs3.Name = "txtcfs3"
        Me.txtcfs3.Size = New System.Drawing.Size(107, 20)
        Me.txtcfs3.TabIndex = 140
        '
        'txtTHC3
        '
        Me.txtTHC3.Location = New System.Drawing.Point(114, 95)
        Me.txtTHC3.Name = "txtTHC3"
        Me.txtTHC3.Size = New System.Drawing.Size(107, 20)
        Me.txtTHC3.TabIndex = 140
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(27, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 13)
        Me.Label18.TabIndex = 139
        Me.Label18.Text = "Add :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(27, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 139
        Me.Label13.Text = "Up to :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtadd3
        '
        Me.txtadd3.Location = New System.Drawing.Point(114, 69)
        Me.txtadd3.Name = "txtadd3"
        Me.txtadd3.Size = New System.Drawing.Size(107, 20)
        Me.txtadd3.TabIndex = 138
        '
        'txtupto3
        '
        Me.txtupto3.Location = New System.Drawing.Point(114, 43)
        Me.txtupto3.Name = "txtupto3"
        Me.txtupto3.Size = New System.Drawing.Size(107, 20)
        Me.txtupto3.TabIndex = 138
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(27, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 137
        Me.Label12.Text = "Volume :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVolume3
        '
        Me.txtVolume3.Location = New System.Drawing.Point(114, 17)
        Me.txtVolume3.Name = "txtVolume3"
        Me.txtVolume3.Size = New System.Drawing.Size(107, 20)
        Me.txtVolume3.TabIndex = 136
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
        Me.dgdCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.customerid, Me.company, Me.ServiceCode, Me.ProposalNo, Me._date, Me.effdate, Me.sale, Me.POL, Me.POD, Me.Min, Me._1CBM, Me.note, Me.validity, Me.transittime, Me._2volume, Me._2upto, Me._2add, Me._2thc, Me._2cfs, Me._2ebs, Me._2customsfee, Me._3volume, Me._3Upto, Me._3add, Me._3thc, Me._3cfs, Me._3cic, Me.handling, Me._DO, Me.customsfee, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdCharge.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgdCharge.Location = New System.Drawing.Point(14, 41)
        Me.dgdCharge.Name = "dgdCharge"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgdCharge.Size = New System.Drawing.Size(1002, 233)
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
        'POL
        '
        Me.POL.DataPropertyName = "pol"
        Me.POL.HeaderText = "POL"
        Me.POL.Name = "POL"
        '
        'POD
        '
        Me.POD.DataPropertyName = "pod"
        Me.POD.HeaderText = "POD"
        Me.POD.Name = "POD"
        '
        'Min
        '
        Me.Min.DataPropertyName = "min"
        Me.Min.HeaderText = "Min"
        Me.Min.Name = "Min"
        '
        '_1CBM
        '
        Me._1CBM.DataPropertyName = "1cbm"
        Me._1CBM.HeaderText = "1CBM"
        Me._1CBM.Name = "_1CBM"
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
        Me.transittime.HeaderText = "Transittime"
        Me.transittime.Name = "transittime"
        '
        '_2volume
        '
        Me._2volume.DataPropertyName = "2-volume"
        Me._2volume.HeaderText = "EXW-Volume"
        Me._2volume.Name = "_2volume"
        '
        '_2upto
        '
        Me._2upto.DataPropertyName = "2-upto"
        Me._2upto.HeaderText = "EXW-up to 3 CBM"
        Me._2upto.Name = "_2upto"
        '
        '_2add
        '
        Me._2add.DataPropertyName = "2-add"
        Me._2add.HeaderText = "EXW-Add 1 CBM"
        Me._2add.Name = "_2add"
        '
        '_2thc
        '
        Me._2thc.DataPropertyName = "2-thc"
        Me._2thc.HeaderText = "EXW-THC"
        Me._2thc.Name = "_2thc"
        '
        '_2cfs
        '
        Me._2cfs.DataPropertyName = "2-cfs"
        Me._2cfs.HeaderText = "EXW-CFS"
        Me._2cfs.Name = "_2cfs"
        '
        '_2ebs
        '
        Me._2ebs.DataPropertyName = "2-ebs"
        Me._2ebs.HeaderText = "EXW-EBS"
        Me._2ebs.Name = "_2ebs"
        '
        '_2customsfee
        '
        Me._2customsfee.DataPropertyName = "2-customsfee"
        Me._2customsfee.HeaderText = "EXW-Customs fee"
        Me._2customsfee.Name = "_2customsfee"
        '
        '_3volume
        '
        Me._3volume.DataPropertyName = "3-volume"
        Me._3volume.HeaderText = "DDU-Volume"
        Me._3volume.Name = "_3volume"
        '
        '_3Upto
        '
        Me._3Upto.DataPropertyName = "3-upto"
        Me._3Upto.HeaderText = "DDU-Up to 3CBM"
        Me._3Upto.Name = "_3Upto"
        '
        '_3add
        '
        Me._3add.DataPropertyName = "3-add"
        Me._3add.HeaderText = "DDU-Add 1 CBM"
        Me._3add.Name = "_3add"
        '
        '_3thc
        '
        Me._3thc.DataPropertyName = "3-thc"
        Me._3thc.HeaderText = "DDU-THC"
        Me._3thc.Name = "_3thc"
        '
        '_3cfs
        '
        Me._3cfs.DataPropertyName = "3-cfs"
        Me._3cfs.HeaderText = "DDU-CFS"
        Me._3cfs.Name = "_3cfs"
        '
        '_3cic
        '
        Me._3cic.DataPropertyName = "3-cic"
        Me._3cic.HeaderText = "DDU-CIC"
        Me._3cic.Name = "_3cic"
        '
        'handling
        '
        Me.handling.DataPropertyName = "handling"
        Me.handling.HeaderText = "Handling"
        Me.handling.Name = "handling"
        '
        '_DO
        '
        Me._DO.DataPropertyName = "do"
        Me._DO.HeaderText = "DO"
        Me._DO.Name = "_DO"
        '
        'customsfee
        '
        Me.customsfee.DataPropertyName = "customsfee"
        Me.customsfee.HeaderText = "Customs Fee"
        Me.customsfee.Name = "customsfee"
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
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserUpdate"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle6
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.ToolTipText = "Ngừuơi Cập Nhật"
        Me.UserId.Width = 95
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.UpdateTime.DataPropertyName = "dateUpdate"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle3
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
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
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
        'frmProposalLCL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 556)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdCharge)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProposalLCL"
        Me.Text = "Proposal LCL"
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
    Friend WithEvents fraUpdate As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtproposalno As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtserviceCode As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cbosale As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtValidity As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpeffdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents cboPOL As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents lblChargeCode As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtVolume2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dgdCharge As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProposalNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents effdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Min As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _1CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents validity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents transittime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2upto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2add As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2thc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2cfs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2ebs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _2customsfee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3Upto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3add As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3thc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3cfs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _3cic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents handling As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _DO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customsfee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttransittime As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt1cbm As System.Windows.Forms.TextBox
    Friend WithEvents cbopoD As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtadd2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtUpto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTHC2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtebs As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCFS2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtcustomsfee2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtVolume3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtupto3 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtadd3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtcfs3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTHC3 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtcic3 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtdo As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txthandling As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCustomsFee As System.Windows.Forms.TextBox

End Class

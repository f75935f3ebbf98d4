<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommissionInbound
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
        Me.components = New System.ComponentModel.Container()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.dgdPort = New System.Windows.Forms.DataGridView()
        Me.cboFind = New System.Windows.Forms.ComboBox()
        Me.fraUpdate = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSoPTPC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDoc = New System.Windows.Forms.TextBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.chkPayment = New System.Windows.Forms.CheckBox()
        Me.txtfileno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbocharge = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbocurr = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboReceiver = New System.Windows.Forms.ComboBox()
        Me.cbobillmaster = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnudelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommissioninboundID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blib_no = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charge_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Receiver = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.thanhtoan = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.chungtuthanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ngaythanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soptpc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.userid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.updatetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUpdate.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(603, 34)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 48
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CommissioninboundID, Me.blib_no, Me.FileNo, Me.Charge_Code, Me.price, Me.tax, Me.Currency, Me.Receiver, Me.Remarks, Me.thanhtoan, Me.chungtuthanhtoan, Me.ngaythanhtoan, Me.soptpc, Me.continued, Me.editable, Me.approve, Me.userid, Me.updatetime})
        Me.dgdPort.Location = New System.Drawing.Point(12, 58)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(719, 234)
        Me.dgdPort.TabIndex = 47
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(12, 32)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 46
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.GroupBox2)
        Me.fraUpdate.Controls.Add(Me.txtfileno)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.cbocharge)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.cbocurr)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.cboReceiver)
        Me.fraUpdate.Controls.Add(Me.cbobillmaster)
        Me.fraUpdate.Controls.Add(Me.Label30)
        Me.fraUpdate.Controls.Add(Me.Label31)
        Me.fraUpdate.Controls.Add(Me.txtPrice)
        Me.fraUpdate.Controls.Add(Me.Label15)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txttax)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label33)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.Label12)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 298)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(719, 198)
        Me.fraUpdate.TabIndex = 45
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtSoPTPC)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtDoc)
        Me.GroupBox2.Controls.Add(Me.txtDate)
        Me.GroupBox2.Controls.Add(Me.chkPayment)
        Me.GroupBox2.Location = New System.Drawing.Point(437, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 73)
        Me.GroupBox2.TabIndex = 391
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Payment"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(101, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 391
        Me.Label10.Text = "Số PT/PC :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSoPTPC
        '
        Me.txtSoPTPC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSoPTPC.Location = New System.Drawing.Point(165, 19)
        Me.txtSoPTPC.Name = "txtSoPTPC"
        Me.txtSoPTPC.Size = New System.Drawing.Size(100, 20)
        Me.txtSoPTPC.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(127, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 389
        Me.Label9.Text = "Doc. :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(7, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 388
        Me.Label5.Text = "Date :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDoc
        '
        Me.txtDoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDoc.Location = New System.Drawing.Point(165, 44)
        Me.txtDoc.Name = "txtDoc"
        Me.txtDoc.Size = New System.Drawing.Size(100, 20)
        Me.txtDoc.TabIndex = 14
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(45, 44)
        Me.txtDate.MaxLength = 11
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(74, 20)
        Me.txtDate.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtDate, "12-Dec-2010")
        '
        'chkPayment
        '
        Me.chkPayment.AutoSize = True
        Me.chkPayment.Location = New System.Drawing.Point(18, 19)
        Me.chkPayment.Name = "chkPayment"
        Me.chkPayment.Size = New System.Drawing.Size(57, 17)
        Me.chkPayment.TabIndex = 11
        Me.chkPayment.Text = "Check"
        Me.chkPayment.UseVisualStyleBackColor = True
        '
        'txtfileno
        '
        Me.txtfileno.AcceptsReturn = True
        Me.txtfileno.BackColor = System.Drawing.SystemColors.Control
        Me.txtfileno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtfileno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtfileno.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtfileno.ForeColor = System.Drawing.Color.Blue
        Me.txtfileno.Location = New System.Drawing.Point(292, 14)
        Me.txtfileno.MaxLength = 200
        Me.txtfileno.Name = "txtfileno"
        Me.txtfileno.Size = New System.Drawing.Size(66, 14)
        Me.txtfileno.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(288, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 387
        Me.Label7.Text = "------------------"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(260, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 386
        Me.Label8.Text = "File :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbocharge
        '
        Me.cbocharge.BackColor = System.Drawing.SystemColors.Control
        Me.cbocharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbocharge.FormattingEnabled = True
        Me.cbocharge.Location = New System.Drawing.Point(440, 8)
        Me.cbocharge.Name = "cbocharge"
        Me.cbocharge.Size = New System.Drawing.Size(209, 21)
        Me.cbocharge.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(437, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(214, 13)
        Me.Label3.TabIndex = 381
        Me.Label3.Text = "---------------------------------------------------------------------"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(390, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 380
        Me.Label4.Text = "Charge :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbocurr
        '
        Me.cbocurr.BackColor = System.Drawing.SystemColors.Control
        Me.cbocurr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbocurr.FormattingEnabled = True
        Me.cbocurr.Location = New System.Drawing.Point(345, 72)
        Me.cbocurr.Name = "cbocurr"
        Me.cbocurr.Size = New System.Drawing.Size(81, 21)
        Me.cbocurr.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Brown
        Me.Label1.Location = New System.Drawing.Point(343, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 378
        Me.Label1.Text = "-----------------------"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(312, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 377
        Me.Label2.Text = "Cur. :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboReceiver
        '
        Me.cboReceiver.BackColor = System.Drawing.SystemColors.Control
        Me.cboReceiver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboReceiver.FormattingEnabled = True
        Me.cboReceiver.Location = New System.Drawing.Point(80, 47)
        Me.cboReceiver.Name = "cboReceiver"
        Me.cboReceiver.Size = New System.Drawing.Size(346, 21)
        Me.cboReceiver.TabIndex = 4
        '
        'cbobillmaster
        '
        Me.cbobillmaster.BackColor = System.Drawing.SystemColors.Control
        Me.cbobillmaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbobillmaster.FormattingEnabled = True
        Me.cbobillmaster.Location = New System.Drawing.Point(80, 9)
        Me.cbobillmaster.Name = "cbobillmaster"
        Me.cbobillmaster.Size = New System.Drawing.Size(173, 21)
        Me.cbobillmaster.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(77, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(178, 13)
        Me.Label30.TabIndex = 374
        Me.Label30.Text = "---------------------------------------------------------"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(8, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 13)
        Me.Label31.TabIndex = 373
        Me.Label31.Text = "Bill Inbound :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrice
        '
        Me.txtPrice.AcceptsReturn = True
        Me.txtPrice.BackColor = System.Drawing.SystemColors.Control
        Me.txtPrice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrice.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrice.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtPrice.Location = New System.Drawing.Point(82, 78)
        Me.txtPrice.MaxLength = 200
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(120, 14)
        Me.txtPrice.TabIndex = 5
        Me.txtPrice.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(77, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(133, 13)
        Me.Label15.TabIndex = 350
        Me.Label15.Text = "------------------------------------------"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(39, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "Price :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttax
        '
        Me.txttax.AcceptsReturn = True
        Me.txttax.BackColor = System.Drawing.SystemColors.Control
        Me.txttax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txttax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txttax.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txttax.ForeColor = System.Drawing.Color.Blue
        Me.txttax.Location = New System.Drawing.Point(254, 78)
        Me.txttax.MaxLength = 200
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(66, 14)
        Me.txttax.TabIndex = 6
        Me.txttax.Text = "0"
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.BackColor = System.Drawing.SystemColors.Control
        Me.txtremarks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(78, 137)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(574, 14)
        Me.txtremarks.TabIndex = 8
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(75, 145)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(595, 13)
        Me.Label33.TabIndex = 341
        Me.Label33.Tag = ""
        Me.Label33.Text = "----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(21, 137)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Remarks :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(1, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(682, 3)
        Me.GroupBox1.TabIndex = 308
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Brown
        Me.Label12.Location = New System.Drawing.Point(250, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 295
        Me.Label12.Text = "------------------"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(77, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(349, 13)
        Me.Label11.TabIndex = 294
        Me.Label11.Text = "------------------------------------------------------------------------------------------------------------------"
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(219, 78)
        Me.lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        Me.lblPortOfUnLoading.Size = New System.Drawing.Size(31, 13)
        Me.lblPortOfUnLoading.TabIndex = 292
        Me.lblPortOfUnLoading.Text = "Tax :"
        Me.lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(20, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 290
        Me.Label17.Text = "Receiver :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(489, 167)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(572, 167)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 10
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPort.Location = New System.Drawing.Point(133, 34)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(464, 20)
        Me.txtPort.TabIndex = 44
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnudelete, Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(750, 24)
        Me.MenuStrip.TabIndex = 43
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(52, 20)
        Me.smnuSearch.Text = "Search"
        '
        'smnuAdd
        '
        Me.smnuAdd.AutoToolTip = True
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        Me.smnuAdd.ToolTipText = "Thêm"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        Me.smnuEdit.ToolTipText = "Sửa"
        '
        'smnudelete
        '
        Me.smnudelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnudelete.Name = "smnudelete"
        Me.smnudelete.Size = New System.Drawing.Size(50, 20)
        Me.smnudelete.Text = "Delete"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(79, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'CommissioninboundID
        '
        Me.CommissioninboundID.DataPropertyName = "CommissioninboundID"
        Me.CommissioninboundID.HeaderText = "CommissionoutboundID"
        Me.CommissioninboundID.Name = "CommissioninboundID"
        Me.CommissioninboundID.Visible = False
        '
        'blib_no
        '
        Me.blib_no.DataPropertyName = "blib_no"
        Me.blib_no.HeaderText = "Bill Inbound "
        Me.blib_no.Name = "blib_no"
        '
        'FileNo
        '
        Me.FileNo.DataPropertyName = "FileNo"
        Me.FileNo.HeaderText = "File No."
        Me.FileNo.Name = "FileNo"
        '
        'Charge_Code
        '
        Me.Charge_Code.DataPropertyName = "Charge_code"
        Me.Charge_Code.HeaderText = "Charge_Code"
        Me.Charge_Code.Name = "Charge_Code"
        '
        'price
        '
        Me.price.DataPropertyName = "price"
        Me.price.HeaderText = "Price "
        Me.price.Name = "price"
        '
        'tax
        '
        Me.tax.DataPropertyName = "Tax"
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        '
        'Currency
        '
        Me.Currency.DataPropertyName = "Currency"
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        '
        'Receiver
        '
        Me.Receiver.DataPropertyName = "Receiver"
        Me.Receiver.HeaderText = "Receiver"
        Me.Receiver.Name = "Receiver"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'thanhtoan
        '
        Me.thanhtoan.DataPropertyName = "thanhtoan"
        Me.thanhtoan.HeaderText = "Check (Payment)"
        Me.thanhtoan.Name = "thanhtoan"
        '
        'chungtuthanhtoan
        '
        Me.chungtuthanhtoan.DataPropertyName = "chungtu"
        Me.chungtuthanhtoan.HeaderText = "Doc. (Payment)"
        Me.chungtuthanhtoan.Name = "chungtuthanhtoan"
        '
        'ngaythanhtoan
        '
        Me.ngaythanhtoan.DataPropertyName = "ngaythanhtoan"
        Me.ngaythanhtoan.HeaderText = "Date (Payment)"
        Me.ngaythanhtoan.Name = "ngaythanhtoan"
        '
        'soptpc
        '
        Me.soptpc.DataPropertyName = "soptpc"
        Me.soptpc.HeaderText = "Số PT/PC"
        Me.soptpc.Name = "soptpc"
        '
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "continued"
        Me.continued.Name = "continued"
        Me.continued.Visible = False
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "editable"
        Me.editable.Name = "editable"
        Me.editable.Visible = False
        '
        'approve
        '
        Me.approve.DataPropertyName = "approve"
        Me.approve.HeaderText = "Approve"
        Me.approve.Name = "approve"
        Me.approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'userid
        '
        Me.userid.DataPropertyName = "userid"
        Me.userid.HeaderText = "User Update"
        Me.userid.Name = "userid"
        '
        'updatetime
        '
        Me.updatetime.DataPropertyName = "updatetime"
        Me.updatetime.HeaderText = "Update Time"
        Me.updatetime.Name = "updatetime"
        '
        'frmCommissionInbound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 509)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.MenuStrip)
        Me.Name = "frmCommissionInbound"
        Me.Text = "Commission Inbound"
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdPort As System.Windows.Forms.DataGridView
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents txtfileno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbocharge As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbocurr As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboReceiver As System.Windows.Forms.ComboBox
    Friend WithEvents cbobillmaster As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPortOfUnLoading As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnudelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSoPTPC As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDoc As System.Windows.Forms.TextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkPayment As System.Windows.Forms.CheckBox
    Friend WithEvents CommissioninboundID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blib_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Receiver As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thanhtoan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chungtuthanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaythanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soptpc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents updatetime As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

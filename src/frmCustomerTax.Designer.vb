<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerTax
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fraUpdate = New System.Windows.Forms.GroupBox()
        Me.cboCustomer = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cmdFilter = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCusSigned = New System.Windows.Forms.TextBox()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.lblPersonInCharge = New System.Windows.Forms.Label()
        Me.txtPersonInCharge = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtSerialNO = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lbltax = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgdShipper = New System.Windows.Forms.DataGridView()
        Me.Shipper_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SHIPPER_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shipper1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shipper2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shipper3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shipper4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shipper5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shipper_6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Website = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PersonInCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOfTransaction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.txtShipper = New System.Windows.Forms.TextBox()
        Me.cboFind = New System.Windows.Forms.ComboBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayName = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayNumOfTransaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayWebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayApprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayRemarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayTax = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayPersonInCharge = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayUserId = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayUpdateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpFilter = New System.Windows.Forms.GroupBox()
        Me.txtTextFilter = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmdCancelFilter = New System.Windows.Forms.Button()
        Me.cmdOkFilter = New System.Windows.Forms.Button()
        Me.cbomethodpayment = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtExchangeRate = New System.Windows.Forms.TextBox()
        Me.txtCurrency = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdShipper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.grpFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.cbomethodpayment)
        Me.fraUpdate.Controls.Add(Me.cboCustomer)
        Me.fraUpdate.Controls.Add(Me.DateTimePicker1)
        Me.fraUpdate.Controls.Add(Me.cmdFilter)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.txtCusSigned)
        Me.fraUpdate.Controls.Add(Me.txtCurrency)
        Me.fraUpdate.Controls.Add(Me.txtExchangeRate)
        Me.fraUpdate.Controls.Add(Me.txtInvoiceNo)
        Me.fraUpdate.Controls.Add(Me.lblPersonInCharge)
        Me.fraUpdate.Controls.Add(Me.txtPersonInCharge)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.lblCode)
        Me.fraUpdate.Controls.Add(Me.txtSerialNO)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.lblEmail)
        Me.fraUpdate.Controls.Add(Me.txtAddress)
        Me.fraUpdate.Controls.Add(Me.lbltax)
        Me.fraUpdate.Controls.Add(Me.txtTax)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(7, 254)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(689, 267)
        Me.fraUpdate.TabIndex = 56
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'cboCustomer
        '
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(106, 54)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(278, 21)
        Me.cboCustomer.TabIndex = 55
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(454, 26)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(89, 20)
        Me.DateTimePicker1.TabIndex = 54
        '
        'cmdFilter
        '
        Me.cmdFilter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFilter.Location = New System.Drawing.Point(106, 240)
        Me.cmdFilter.Name = "cmdFilter"
        Me.cmdFilter.Size = New System.Drawing.Size(77, 21)
        Me.cmdFilter.TabIndex = 53
        Me.cmdFilter.Text = "&Filter"
        Me.cmdFilter.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(212, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Invoice No. :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(11, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Method Payment :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(36, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Cus. signed :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCusSigned
        '
        Me.txtCusSigned.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCusSigned.ForeColor = System.Drawing.Color.Blue
        Me.txtCusSigned.Location = New System.Drawing.Point(106, 154)
        Me.txtCusSigned.Name = "txtCusSigned"
        Me.txtCusSigned.Size = New System.Drawing.Size(174, 20)
        Me.txtCusSigned.TabIndex = 10
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtInvoiceNo.ForeColor = System.Drawing.Color.Blue
        Me.txtInvoiceNo.Location = New System.Drawing.Point(281, 26)
        Me.txtInvoiceNo.MaxLength = 17
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(103, 20)
        Me.txtInvoiceNo.TabIndex = 6
        Me.txtInvoiceNo.Visible = False
        '
        'lblPersonInCharge
        '
        Me.lblPersonInCharge.AutoSize = True
        Me.lblPersonInCharge.ForeColor = System.Drawing.Color.Blue
        Me.lblPersonInCharge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPersonInCharge.Location = New System.Drawing.Point(388, 158)
        Me.lblPersonInCharge.Name = "lblPersonInCharge"
        Me.lblPersonInCharge.Size = New System.Drawing.Size(65, 13)
        Me.lblPersonInCharge.TabIndex = 25
        Me.lblPersonInCharge.Text = "Dir. Signed :"
        Me.lblPersonInCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPersonInCharge
        '
        Me.txtPersonInCharge.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPersonInCharge.ForeColor = System.Drawing.Color.Blue
        Me.txtPersonInCharge.Location = New System.Drawing.Point(454, 154)
        Me.txtPersonInCharge.Name = "txtPersonInCharge"
        Me.txtPersonInCharge.Size = New System.Drawing.Size(215, 20)
        Me.txtPersonInCharge.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(47, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Customer :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.ForeColor = System.Drawing.Color.Blue
        Me.lblCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCode.Location = New System.Drawing.Point(45, 29)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(59, 13)
        Me.lblCode.TabIndex = 14
        Me.lblCode.Text = "Serial No. :"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSerialNO
        '
        Me.txtSerialNO.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSerialNO.ForeColor = System.Drawing.Color.Blue
        Me.txtSerialNO.Location = New System.Drawing.Point(106, 25)
        Me.txtSerialNO.Name = "txtSerialNO"
        Me.txtSerialNO.Size = New System.Drawing.Size(93, 21)
        Me.txtSerialNO.TabIndex = 0
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(592, 234)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(509, 234)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.ForeColor = System.Drawing.Color.Blue
        Me.lblEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmail.Location = New System.Drawing.Point(53, 88)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(51, 13)
        Me.lblEmail.TabIndex = 23
        Me.lblEmail.Text = "Address :"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtAddress.ForeColor = System.Drawing.Color.Blue
        Me.txtAddress.Location = New System.Drawing.Point(106, 81)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(563, 20)
        Me.txtAddress.TabIndex = 9
        '
        'lbltax
        '
        Me.lbltax.AutoSize = True
        Me.lbltax.ForeColor = System.Drawing.Color.Blue
        Me.lbltax.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbltax.Location = New System.Drawing.Point(393, 58)
        Me.lbltax.Name = "lbltax"
        Me.lbltax.Size = New System.Drawing.Size(59, 13)
        Me.lbltax.TabIndex = 22
        Me.lbltax.Text = "Tax Code :"
        Me.lbltax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTax
        '
        Me.txtTax.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtTax.ForeColor = System.Drawing.Color.Blue
        Me.txtTax.Location = New System.Drawing.Point(455, 54)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(214, 20)
        Me.txtTax.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(415, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Date :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgdShipper
        '
        Me.dgdShipper.AllowUserToAddRows = False
        Me.dgdShipper.AllowUserToDeleteRows = False
        Me.dgdShipper.AllowUserToResizeRows = False
        Me.dgdShipper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdShipper.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdShipper.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdShipper.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdShipper.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Shipper_Id, Me.SHIPPER_Code, Me.Shipper1, Me.shipper2, Me.shipper3, Me.Shipper4, Me.Shipper5, Me.Shipper_6, Me.Tax, Me.Email, Me.Website, Me.PersonInCharge, Me.NumOfTransaction, Me.Remarks, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdShipper.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgdShipper.Location = New System.Drawing.Point(7, 59)
        Me.dgdShipper.Name = "dgdShipper"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdShipper.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgdShipper.Size = New System.Drawing.Size(689, 189)
        Me.dgdShipper.TabIndex = 57
        '
        'Shipper_Id
        '
        Me.Shipper_Id.DataPropertyName = "Shipper_Id"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shipper_Id.DefaultCellStyle = DataGridViewCellStyle2
        Me.Shipper_Id.HeaderText = "ShipperId"
        Me.Shipper_Id.Name = "Shipper_Id"
        Me.Shipper_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Shipper_Id.Visible = False
        Me.Shipper_Id.Width = 67
        '
        'SHIPPER_Code
        '
        Me.SHIPPER_Code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SHIPPER_Code.DataPropertyName = "SHIPPER_Code"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.SHIPPER_Code.DefaultCellStyle = DataGridViewCellStyle3
        Me.SHIPPER_Code.HeaderText = "Code Shipper"
        Me.SHIPPER_Code.Name = "SHIPPER_Code"
        Me.SHIPPER_Code.Width = 99
        '
        'Shipper1
        '
        Me.Shipper1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper1.DataPropertyName = "SHIPPER_1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.Shipper1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Shipper1.HeaderText = "Shipper 1"
        Me.Shipper1.Name = "Shipper1"
        Me.Shipper1.Width = 79
        '
        'shipper2
        '
        Me.shipper2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.shipper2.DataPropertyName = "Shipper_2"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.shipper2.DefaultCellStyle = DataGridViewCellStyle5
        Me.shipper2.HeaderText = "Shipper 2"
        Me.shipper2.Name = "shipper2"
        Me.shipper2.Width = 79
        '
        'shipper3
        '
        Me.shipper3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.shipper3.DataPropertyName = "Shipper_3"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.shipper3.DefaultCellStyle = DataGridViewCellStyle6
        Me.shipper3.HeaderText = "Shipper 3"
        Me.shipper3.Name = "shipper3"
        Me.shipper3.Width = 79
        '
        'Shipper4
        '
        Me.Shipper4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper4.DataPropertyName = "Shipper_4"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        Me.Shipper4.DefaultCellStyle = DataGridViewCellStyle7
        Me.Shipper4.HeaderText = "Shipper 4"
        Me.Shipper4.Name = "Shipper4"
        Me.Shipper4.Width = 79
        '
        'Shipper5
        '
        Me.Shipper5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper5.DataPropertyName = "Shipper_5"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.Shipper5.DefaultCellStyle = DataGridViewCellStyle8
        Me.Shipper5.HeaderText = "Shipper 5"
        Me.Shipper5.Name = "Shipper5"
        Me.Shipper5.Width = 79
        '
        'Shipper_6
        '
        Me.Shipper_6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper_6.DataPropertyName = "Shipper_6"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.Shipper_6.DefaultCellStyle = DataGridViewCellStyle9
        Me.Shipper_6.HeaderText = "Shipper 6"
        Me.Shipper_6.Name = "Shipper_6"
        Me.Shipper_6.Visible = False
        '
        'Tax
        '
        Me.Tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Tax.DataPropertyName = "Tax"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        Me.Tax.DefaultCellStyle = DataGridViewCellStyle10
        Me.Tax.HeaderText = "Tax"
        Me.Tax.Name = "Tax"
        Me.Tax.Width = 53
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        Me.Email.DefaultCellStyle = DataGridViewCellStyle11
        Me.Email.HeaderText = "E-Mail"
        Me.Email.Name = "Email"
        Me.Email.Width = 48
        '
        'Website
        '
        Me.Website.DataPropertyName = "website"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        Me.Website.DefaultCellStyle = DataGridViewCellStyle12
        Me.Website.HeaderText = "WebSite"
        Me.Website.Name = "Website"
        Me.Website.Width = 61
        '
        'PersonInCharge
        '
        Me.PersonInCharge.DataPropertyName = "PersonInCharge"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Me.PersonInCharge.DefaultCellStyle = DataGridViewCellStyle13
        Me.PersonInCharge.HeaderText = "Person In Charge"
        Me.PersonInCharge.Name = "PersonInCharge"
        '
        'NumOfTransaction
        '
        Me.NumOfTransaction.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NumOfTransaction.DataPropertyName = "NumOfTransaction"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        Me.NumOfTransaction.DefaultCellStyle = DataGridViewCellStyle14
        Me.NumOfTransaction.HeaderText = "Num Of Transactions"
        Me.NumOfTransaction.Name = "NumOfTransaction"
        Me.NumOfTransaction.Width = 138
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        Me.Remarks.DefaultCellStyle = DataGridViewCellStyle15
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 81
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Editable.Width = 59
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Width = 89
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.Width = 79
        '
        'UserId
        '
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle16
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.Width = 76
        '
        'UpdateTime
        '
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle17
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.Width = 96
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(619, 32)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 55
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtShipper
        '
        Me.txtShipper.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtShipper.Location = New System.Drawing.Point(132, 31)
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.Size = New System.Drawing.Size(464, 20)
        Me.txtShipper.TabIndex = 54
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(7, 31)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 53
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuEdit, Me.smnuDisplay, Me.smnuExportExcel, Me.smnuSelect, Me.FilterToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(722, 24)
        Me.MenuStrip.TabIndex = 58
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(52, 20)
        Me.smnuSearch.Text = "Search"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'smnuEdit
        '
        Me.smnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeDetailToolStripMenuItem, Me.DelateToolStripMenuItem})
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'ChangeDetailToolStripMenuItem
        '
        Me.ChangeDetailToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChangeDetailToolStripMenuItem.Name = "ChangeDetailToolStripMenuItem"
        Me.ChangeDetailToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ChangeDetailToolStripMenuItem.Text = "&Change detail"
        '
        'DelateToolStripMenuItem
        '
        Me.DelateToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.DelateToolStripMenuItem.Name = "DelateToolStripMenuItem"
        Me.DelateToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.DelateToolStripMenuItem.Text = "&Delete"
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayName, Me.smnuDisplayCode, Me.smnuDisplayNumOfTransaction, Me.smnuDisplayEmail, Me.smnuDisplayWebsite, Me.smnuDisplayApprove, Me.smnuDisplayRemarks, Me.smnuDisplayTax, Me.smnuDisplayPersonInCharge, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.Size = New System.Drawing.Size(41, 20)
        Me.smnuDisplay.Text = "&View"
        '
        'smnuDisplayName
        '
        Me.smnuDisplayName.Name = "smnuDisplayName"
        Me.smnuDisplayName.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayName.Text = "&Name"
        '
        'smnuDisplayCode
        '
        Me.smnuDisplayCode.Checked = True
        Me.smnuDisplayCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayCode.Name = "smnuDisplayCode"
        Me.smnuDisplayCode.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayCode.Text = "C&ode Shipper"
        '
        'smnuDisplayNumOfTransaction
        '
        Me.smnuDisplayNumOfTransaction.Name = "smnuDisplayNumOfTransaction"
        Me.smnuDisplayNumOfTransaction.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayNumOfTransaction.Text = "Num Of Transactions"
        '
        'smnuDisplayEmail
        '
        Me.smnuDisplayEmail.Name = "smnuDisplayEmail"
        Me.smnuDisplayEmail.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayEmail.Text = "E-&Mail"
        '
        'smnuDisplayWebsite
        '
        Me.smnuDisplayWebsite.Name = "smnuDisplayWebsite"
        Me.smnuDisplayWebsite.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayWebsite.Text = "&Website"
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayApprove.Text = "&Approve"
        '
        'smnuDisplayRemarks
        '
        Me.smnuDisplayRemarks.Name = "smnuDisplayRemarks"
        Me.smnuDisplayRemarks.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayRemarks.Text = "&Remarks"
        '
        'smnuDisplayTax
        '
        Me.smnuDisplayTax.Name = "smnuDisplayTax"
        Me.smnuDisplayTax.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayTax.Text = "Tax"
        '
        'smnuDisplayPersonInCharge
        '
        Me.smnuDisplayPersonInCharge.Name = "smnuDisplayPersonInCharge"
        Me.smnuDisplayPersonInCharge.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayPersonInCharge.Text = "Person in Charge"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayUserId.Text = "Us&er Update"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Size = New System.Drawing.Size(185, 22)
        Me.smnuDisplayUpdateTime.Text = "Date &Update"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(79, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'smnuSelect
        '
        Me.smnuSelect.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSelect.Name = "smnuSelect"
        Me.smnuSelect.Size = New System.Drawing.Size(48, 20)
        Me.smnuSelect.Text = "Select"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.txtTextFilter)
        Me.grpFilter.Controls.Add(Me.Label11)
        Me.grpFilter.Controls.Add(Me.cmdCancelFilter)
        Me.grpFilter.Controls.Add(Me.cmdOkFilter)
        Me.grpFilter.Location = New System.Drawing.Point(150, 124)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(372, 84)
        Me.grpFilter.TabIndex = 186
        Me.grpFilter.TabStop = False
        Me.grpFilter.Text = "Filter"
        Me.grpFilter.Visible = False
        '
        'txtTextFilter
        '
        Me.txtTextFilter.Location = New System.Drawing.Point(67, 19)
        Me.txtTextFilter.Name = "txtTextFilter"
        Me.txtTextFilter.Size = New System.Drawing.Size(274, 20)
        Me.txtTextFilter.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(21, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Input :"
        '
        'cmdCancelFilter
        '
        Me.cmdCancelFilter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancelFilter.Location = New System.Drawing.Point(185, 45)
        Me.cmdCancelFilter.Name = "cmdCancelFilter"
        Me.cmdCancelFilter.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelFilter.TabIndex = 0
        Me.cmdCancelFilter.Text = "Cancel"
        Me.cmdCancelFilter.UseVisualStyleBackColor = True
        '
        'cmdOkFilter
        '
        Me.cmdOkFilter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOkFilter.Location = New System.Drawing.Point(266, 45)
        Me.cmdOkFilter.Name = "cmdOkFilter"
        Me.cmdOkFilter.Size = New System.Drawing.Size(75, 23)
        Me.cmdOkFilter.TabIndex = 0
        Me.cmdOkFilter.Text = "Ok"
        Me.cmdOkFilter.UseVisualStyleBackColor = True
        '
        'cbomethodpayment
        '
        Me.cbomethodpayment.FormattingEnabled = True
        Me.cbomethodpayment.Items.AddRange(New Object() {"Tiền mặt", "Chuyển khoản"})
        Me.cbomethodpayment.Location = New System.Drawing.Point(106, 127)
        Me.cbomethodpayment.Name = "cbomethodpayment"
        Me.cbomethodpayment.Size = New System.Drawing.Size(93, 21)
        Me.cbomethodpayment.TabIndex = 56
        Me.cbomethodpayment.Text = "Tiền mặt"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(198, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Exchange rate :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExchangeRate
        '
        Me.txtExchangeRate.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtExchangeRate.ForeColor = System.Drawing.Color.Blue
        Me.txtExchangeRate.Location = New System.Drawing.Point(281, 128)
        Me.txtExchangeRate.MaxLength = 17
        Me.txtExchangeRate.Name = "txtExchangeRate"
        Me.txtExchangeRate.Size = New System.Drawing.Size(103, 20)
        Me.txtExchangeRate.TabIndex = 6
        Me.txtExchangeRate.Visible = False
        '
        'txtCurrency
        '
        Me.txtCurrency.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCurrency.ForeColor = System.Drawing.Color.Blue
        Me.txtCurrency.Location = New System.Drawing.Point(455, 128)
        Me.txtCurrency.MaxLength = 17
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Size = New System.Drawing.Size(88, 20)
        Me.txtCurrency.TabIndex = 6
        Me.txtCurrency.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(398, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Currency :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCustomerTax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 567)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdShipper)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtShipper)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.Name = "frmCustomerTax"
        Me.Text = "Customer Tax"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdShipper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFilter As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCusSigned As System.Windows.Forms.TextBox
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents lblPersonInCharge As System.Windows.Forms.Label
    Friend WithEvents txtPersonInCharge As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtSerialNO As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lbltax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents dgdShipper As System.Windows.Forms.DataGridView
    Friend WithEvents Shipper_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SHIPPER_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shipper1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shipper2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shipper3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shipper4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shipper5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shipper_6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Website As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PersonInCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOfTransaction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents txtShipper As System.Windows.Forms.TextBox
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayNumOfTransaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayTax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayPersonInCharge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUserId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUpdateTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents txtTextFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdCancelFilter As System.Windows.Forms.Button
    Friend WithEvents cmdOkFilter As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbomethodpayment As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtExchangeRate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
End Class

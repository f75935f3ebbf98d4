<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListConsignee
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListConsignee))
        Me.fraUpdate = New System.Windows.Forms.GroupBox()
        Me.cmdFilter = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.txtName5 = New System.Windows.Forms.TextBox()
        Me.txtName4 = New System.Windows.Forms.TextBox()
        Me.txtName3 = New System.Windows.Forms.TextBox()
        Me.txtName2 = New System.Windows.Forms.TextBox()
        Me.lblPersonInCharge = New System.Windows.Forms.Label()
        Me.txtPersonInCharge = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lbltax = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.txtName1 = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.dgdConsignee = New System.Windows.Forms.DataGridView()
        Me.Consignee_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consignee_6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.txtConsignee = New System.Windows.Forms.TextBox()
        Me.cboFind = New System.Windows.Forms.ComboBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdConsignee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.grpFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.cmdFilter)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.txtWebsite)
        Me.fraUpdate.Controls.Add(Me.txtName5)
        Me.fraUpdate.Controls.Add(Me.txtName4)
        Me.fraUpdate.Controls.Add(Me.txtName3)
        Me.fraUpdate.Controls.Add(Me.txtName2)
        Me.fraUpdate.Controls.Add(Me.lblPersonInCharge)
        Me.fraUpdate.Controls.Add(Me.txtPersonInCharge)
        Me.fraUpdate.Controls.Add(Me.lblCode)
        Me.fraUpdate.Controls.Add(Me.txtCode)
        Me.fraUpdate.Controls.Add(Me.lblRemarks)
        Me.fraUpdate.Controls.Add(Me.txtRemarks)
        Me.fraUpdate.Controls.Add(Me.TxtName)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.lblEmail)
        Me.fraUpdate.Controls.Add(Me.txtEmail)
        Me.fraUpdate.Controls.Add(Me.lbltax)
        Me.fraUpdate.Controls.Add(Me.txtTax)
        Me.fraUpdate.Controls.Add(Me.txtName1)
        Me.fraUpdate.Controls.Add(Me.lblName)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(8, 251)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(689, 267)
        Me.fraUpdate.TabIndex = 15
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'cmdFilter
        '
        Me.cmdFilter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFilter.Location = New System.Drawing.Point(106, 234)
        Me.cmdFilter.Name = "cmdFilter"
        Me.cmdFilter.Size = New System.Drawing.Size(77, 21)
        Me.cmdFilter.TabIndex = 68
        Me.cmdFilter.Text = "&Filter"
        Me.cmdFilter.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(353, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Consignee 6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(38, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "Consignee 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(38, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Consignee 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(38, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Consignee 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(38, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Consignee 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(425, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Website :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWebsite
        '
        Me.txtWebsite.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtWebsite.ForeColor = System.Drawing.Color.Blue
        Me.txtWebsite.Location = New System.Drawing.Point(479, 114)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(190, 20)
        Me.txtWebsite.TabIndex = 10
        '
        'txtName5
        '
        Me.txtName5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtName5.ForeColor = System.Drawing.Color.Blue
        Me.txtName5.Location = New System.Drawing.Point(421, 19)
        Me.txtName5.MaxLength = 17
        Me.txtName5.Name = "txtName5"
        Me.txtName5.Size = New System.Drawing.Size(158, 20)
        Me.txtName5.TabIndex = 6
        Me.txtName5.Visible = False
        '
        'txtName4
        '
        Me.txtName4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtName4.ForeColor = System.Drawing.Color.Blue
        Me.txtName4.Location = New System.Drawing.Point(106, 150)
        Me.txtName4.MaxLength = 200
        Me.txtName4.Name = "txtName4"
        Me.txtName4.Size = New System.Drawing.Size(309, 20)
        Me.txtName4.TabIndex = 5
        '
        'txtName3
        '
        Me.txtName3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtName3.ForeColor = System.Drawing.Color.Blue
        Me.txtName3.Location = New System.Drawing.Point(106, 125)
        Me.txtName3.MaxLength = 200
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Size = New System.Drawing.Size(309, 20)
        Me.txtName3.TabIndex = 4
        '
        'txtName2
        '
        Me.txtName2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtName2.ForeColor = System.Drawing.Color.Blue
        Me.txtName2.Location = New System.Drawing.Point(106, 100)
        Me.txtName2.MaxLength = 200
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(309, 20)
        Me.txtName2.TabIndex = 3
        '
        'lblPersonInCharge
        '
        Me.lblPersonInCharge.AutoSize = True
        Me.lblPersonInCharge.ForeColor = System.Drawing.Color.Blue
        Me.lblPersonInCharge.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPersonInCharge.Location = New System.Drawing.Point(418, 142)
        Me.lblPersonInCharge.Name = "lblPersonInCharge"
        Me.lblPersonInCharge.Size = New System.Drawing.Size(59, 26)
        Me.lblPersonInCharge.TabIndex = 56
        Me.lblPersonInCharge.Text = "Person " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In Charge :"
        Me.lblPersonInCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPersonInCharge
        '
        Me.txtPersonInCharge.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPersonInCharge.ForeColor = System.Drawing.Color.Blue
        Me.txtPersonInCharge.Location = New System.Drawing.Point(479, 146)
        Me.txtPersonInCharge.Name = "txtPersonInCharge"
        Me.txtPersonInCharge.Size = New System.Drawing.Size(190, 20)
        Me.txtPersonInCharge.TabIndex = 11
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.ForeColor = System.Drawing.Color.Blue
        Me.lblCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCode.Location = New System.Drawing.Point(19, 28)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(85, 13)
        Me.lblCode.TabIndex = 51
        Me.lblCode.Text = "Consignee Code"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCode.ForeColor = System.Drawing.Color.Blue
        Me.txtCode.Location = New System.Drawing.Point(106, 25)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(93, 21)
        Me.txtCode.TabIndex = 50
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.ForeColor = System.Drawing.Color.Blue
        Me.lblRemarks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRemarks.Location = New System.Drawing.Point(55, 183)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(49, 13)
        Me.lblRemarks.TabIndex = 49
        Me.lblRemarks.Text = "Remarks"
        Me.lblRemarks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRemarks
        '
        Me.txtRemarks.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtRemarks.ForeColor = System.Drawing.Color.Blue
        Me.txtRemarks.Location = New System.Drawing.Point(106, 178)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(563, 50)
        Me.txtRemarks.TabIndex = 7
        '
        'TxtName
        '
        Me.TxtName.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TxtName.ForeColor = System.Drawing.Color.Blue
        Me.TxtName.Location = New System.Drawing.Point(106, 52)
        Me.TxtName.MaxLength = 200
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(309, 20)
        Me.TxtName.TabIndex = 1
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
        Me.lblEmail.Location = New System.Drawing.Point(435, 85)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(42, 13)
        Me.lblEmail.TabIndex = 16
        Me.lblEmail.Text = "E-Mail :"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtEmail.ForeColor = System.Drawing.Color.Blue
        Me.txtEmail.Location = New System.Drawing.Point(479, 81)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(190, 20)
        Me.txtEmail.TabIndex = 9
        '
        'lbltax
        '
        Me.lbltax.AutoSize = True
        Me.lbltax.ForeColor = System.Drawing.Color.Blue
        Me.lbltax.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbltax.Location = New System.Drawing.Point(446, 53)
        Me.lbltax.Name = "lbltax"
        Me.lbltax.Size = New System.Drawing.Size(31, 13)
        Me.lbltax.TabIndex = 14
        Me.lbltax.Text = "Tax :"
        Me.lbltax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTax
        '
        Me.txtTax.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtTax.ForeColor = System.Drawing.Color.Blue
        Me.txtTax.Location = New System.Drawing.Point(479, 49)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(190, 20)
        Me.txtTax.TabIndex = 8
        '
        'txtName1
        '
        Me.txtName1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtName1.ForeColor = System.Drawing.Color.Blue
        Me.txtName1.Location = New System.Drawing.Point(106, 76)
        Me.txtName1.MaxLength = 200
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Size = New System.Drawing.Size(309, 20)
        Me.txtName1.TabIndex = 2
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.Blue
        Me.lblName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblName.Location = New System.Drawing.Point(31, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(73, 13)
        Me.lblName.TabIndex = 7
        Me.lblName.Text = "Consignee 1 *"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgdConsignee
        '
        Me.dgdConsignee.AllowUserToAddRows = False
        Me.dgdConsignee.AllowUserToDeleteRows = False
        Me.dgdConsignee.AllowUserToResizeRows = False
        Me.dgdConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdConsignee.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdConsignee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdConsignee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdConsignee.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Consignee_Id, Me.Consignee_Code, Me.Consignee1, Me.Consignee2, Me.Consignee3, Me.Consignee4, Me.Consignee5, Me.Consignee_6, Me.Tax, Me.Email, Me.Website, Me.PersonInCharge, Me.NumOfTransaction, Me.Remarks, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdConsignee.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgdConsignee.Location = New System.Drawing.Point(8, 56)
        Me.dgdConsignee.Name = "dgdConsignee"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdConsignee.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgdConsignee.Size = New System.Drawing.Size(689, 189)
        Me.dgdConsignee.TabIndex = 20
        '
        'Consignee_Id
        '
        Me.Consignee_Id.DataPropertyName = "Consignee_Id"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Consignee_Id.DefaultCellStyle = DataGridViewCellStyle5
        Me.Consignee_Id.HeaderText = "ConsigneeId"
        Me.Consignee_Id.Name = "Consignee_Id"
        Me.Consignee_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Consignee_Id.Visible = False
        Me.Consignee_Id.Width = 67
        '
        'Consignee_Code
        '
        Me.Consignee_Code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee_Code.DataPropertyName = "Consignee_Code"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.Consignee_Code.DefaultCellStyle = DataGridViewCellStyle6
        Me.Consignee_Code.HeaderText = "Code Consignee"
        Me.Consignee_Code.Name = "Consignee_Code"
        Me.Consignee_Code.Width = 114
        '
        'Consignee1
        '
        Me.Consignee1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee1.DataPropertyName = "Consignee_1"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        Me.Consignee1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Consignee1.HeaderText = "Consignee 1"
        Me.Consignee1.Name = "Consignee1"
        Me.Consignee1.Width = 94
        '
        'Consignee2
        '
        Me.Consignee2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee2.DataPropertyName = "Consignee_2"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.Consignee2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Consignee2.HeaderText = "Consignee 2"
        Me.Consignee2.Name = "Consignee2"
        Me.Consignee2.Width = 94
        '
        'Consignee3
        '
        Me.Consignee3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee3.DataPropertyName = "Consignee_3"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.Consignee3.DefaultCellStyle = DataGridViewCellStyle9
        Me.Consignee3.HeaderText = "Consignee 3"
        Me.Consignee3.Name = "Consignee3"
        Me.Consignee3.Width = 94
        '
        'Consignee4
        '
        Me.Consignee4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee4.DataPropertyName = "Consignee_4"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        Me.Consignee4.DefaultCellStyle = DataGridViewCellStyle10
        Me.Consignee4.HeaderText = "Consignee 4"
        Me.Consignee4.Name = "Consignee4"
        Me.Consignee4.Width = 94
        '
        'Consignee5
        '
        Me.Consignee5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee5.DataPropertyName = "Consignee_5"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        Me.Consignee5.DefaultCellStyle = DataGridViewCellStyle11
        Me.Consignee5.HeaderText = "Consignee 5"
        Me.Consignee5.Name = "Consignee5"
        Me.Consignee5.Width = 94
        '
        'Consignee_6
        '
        Me.Consignee_6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Consignee_6.DataPropertyName = "Consignee_6"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.Consignee_6.DefaultCellStyle = DataGridViewCellStyle2
        Me.Consignee_6.HeaderText = "Consignee 6"
        Me.Consignee_6.Name = "Consignee_6"
        Me.Consignee_6.Visible = False
        '
        'Tax
        '
        Me.Tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Tax.DataPropertyName = "Tax"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        Me.Tax.DefaultCellStyle = DataGridViewCellStyle16
        Me.Tax.HeaderText = "Tax"
        Me.Tax.Name = "Tax"
        Me.Tax.Width = 53
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        Me.Email.DefaultCellStyle = DataGridViewCellStyle17
        Me.Email.HeaderText = "E-Mail"
        Me.Email.Name = "Email"
        Me.Email.Width = 48
        '
        'Website
        '
        Me.Website.DataPropertyName = "website"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        Me.Website.DefaultCellStyle = DataGridViewCellStyle18
        Me.Website.HeaderText = "WebSite"
        Me.Website.Name = "Website"
        Me.Website.Width = 61
        '
        'PersonInCharge
        '
        Me.PersonInCharge.DataPropertyName = "PersonInCharge"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        Me.PersonInCharge.DefaultCellStyle = DataGridViewCellStyle19
        Me.PersonInCharge.HeaderText = "Person In Charge"
        Me.PersonInCharge.Name = "PersonInCharge"
        '
        'NumOfTransaction
        '
        Me.NumOfTransaction.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NumOfTransaction.DataPropertyName = "NumOfTransaction"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        Me.NumOfTransaction.DefaultCellStyle = DataGridViewCellStyle12
        Me.NumOfTransaction.HeaderText = "Num Of Transactions"
        Me.NumOfTransaction.Name = "NumOfTransaction"
        Me.NumOfTransaction.Width = 138
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Me.Remarks.DefaultCellStyle = DataGridViewCellStyle13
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
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Approve.Width = 79
        '
        'UserId
        '
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle14
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UserId.Width = 76
        '
        'UpdateTime
        '
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle15
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.UpdateTime.Width = 96
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(620, 29)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 13
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtConsignee
        '
        Me.txtConsignee.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtConsignee.Location = New System.Drawing.Point(133, 28)
        Me.txtConsignee.Name = "txtConsignee"
        Me.txtConsignee.Size = New System.Drawing.Size(464, 20)
        Me.txtConsignee.TabIndex = 22
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(8, 28)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 23
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuEdit, Me.smnuDisplay, Me.smnuExportExcel, Me.smnuSelect, Me.FilterToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(707, 24)
        Me.MenuStrip.TabIndex = 24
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
        Me.smnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeDetailToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'ChangeDetailToolStripMenuItem
        '
        Me.ChangeDetailToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChangeDetailToolStripMenuItem.Name = "ChangeDetailToolStripMenuItem"
        Me.ChangeDetailToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ChangeDetailToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ChangeDetailToolStripMenuItem.Text = "&Change detail"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DeleteToolStripMenuItem.Text = "&Delete"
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
        Me.smnuDisplayCode.Text = "C&ode "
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
        Me.grpFilter.Location = New System.Drawing.Point(145, 117)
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
        'frmListConsignee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 524)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdConsignee)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtConsignee)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmListConsignee"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "List Of Consignees"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdConsignee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtName5 As System.Windows.Forms.TextBox
    Friend WithEvents txtName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtName2 As System.Windows.Forms.TextBox
    Friend WithEvents lblPersonInCharge As System.Windows.Forms.Label
    Friend WithEvents txtPersonInCharge As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lbltax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtName1 As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents dgdConsignee As System.Windows.Forms.DataGridView
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents txtConsignee As System.Windows.Forms.TextBox
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Consignee_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consignee_6 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFilter As System.Windows.Forms.Button
    Friend WithEvents grpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents txtTextFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdCancelFilter As System.Windows.Forms.Button
    Friend WithEvents cmdOkFilter As System.Windows.Forms.Button
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

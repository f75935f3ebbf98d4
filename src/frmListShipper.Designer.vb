<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListShipper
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListShipper))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DelateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayName = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCode = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayNumOfTransaction = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayWebsite = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayApprove = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayRemarks = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayTax = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayPersonInCharge = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUserId = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUpdateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdFind = New System.Windows.Forms.Button
        Me.txtShipper = New System.Windows.Forms.TextBox
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.dgdShipper = New System.Windows.Forms.DataGridView
        Me.Shipper_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SHIPPER_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Shipper1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shipper2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shipper3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Shipper4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Shipper5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Shipper_6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Website = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PersonInCharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumOfTransaction = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.cmdFilter = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.txtName5 = New System.Windows.Forms.TextBox
        Me.txtName4 = New System.Windows.Forms.TextBox
        Me.txtName3 = New System.Windows.Forms.TextBox
        Me.txtName2 = New System.Windows.Forms.TextBox
        Me.lblPersonInCharge = New System.Windows.Forms.Label
        Me.txtPersonInCharge = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lbltax = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.txtName1 = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.grpFilter = New System.Windows.Forms.GroupBox
        Me.txtTextFilter = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdCancelFilter = New System.Windows.Forms.Button
        Me.cmdOkFilter = New System.Windows.Forms.Button
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdShipper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUpdate.SuspendLayout()
        Me.grpFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuEdit, Me.smnuDisplay, Me.smnuExportExcel, Me.smnuSelect, Me.FilterToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.Name = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        resources.ApplyResources(Me.smnuSearch, "smnuSearch")
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'smnuEdit
        '
        Me.smnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeDetailToolStripMenuItem, Me.DelateToolStripMenuItem})
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        resources.ApplyResources(Me.smnuEdit, "smnuEdit")
        '
        'ChangeDetailToolStripMenuItem
        '
        Me.ChangeDetailToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChangeDetailToolStripMenuItem.Name = "ChangeDetailToolStripMenuItem"
        resources.ApplyResources(Me.ChangeDetailToolStripMenuItem, "ChangeDetailToolStripMenuItem")
        '
        'DelateToolStripMenuItem
        '
        Me.DelateToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.DelateToolStripMenuItem.Name = "DelateToolStripMenuItem"
        resources.ApplyResources(Me.DelateToolStripMenuItem, "DelateToolStripMenuItem")
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayName, Me.smnuDisplayCode, Me.smnuDisplayNumOfTransaction, Me.smnuDisplayEmail, Me.smnuDisplayWebsite, Me.smnuDisplayApprove, Me.smnuDisplayRemarks, Me.smnuDisplayTax, Me.smnuDisplayPersonInCharge, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        resources.ApplyResources(Me.smnuDisplay, "smnuDisplay")
        '
        'smnuDisplayName
        '
        Me.smnuDisplayName.Name = "smnuDisplayName"
        resources.ApplyResources(Me.smnuDisplayName, "smnuDisplayName")
        '
        'smnuDisplayCode
        '
        Me.smnuDisplayCode.Checked = True
        Me.smnuDisplayCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuDisplayCode.Name = "smnuDisplayCode"
        resources.ApplyResources(Me.smnuDisplayCode, "smnuDisplayCode")
        '
        'smnuDisplayNumOfTransaction
        '
        Me.smnuDisplayNumOfTransaction.Name = "smnuDisplayNumOfTransaction"
        resources.ApplyResources(Me.smnuDisplayNumOfTransaction, "smnuDisplayNumOfTransaction")
        '
        'smnuDisplayEmail
        '
        Me.smnuDisplayEmail.Name = "smnuDisplayEmail"
        resources.ApplyResources(Me.smnuDisplayEmail, "smnuDisplayEmail")
        '
        'smnuDisplayWebsite
        '
        Me.smnuDisplayWebsite.Name = "smnuDisplayWebsite"
        resources.ApplyResources(Me.smnuDisplayWebsite, "smnuDisplayWebsite")
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        resources.ApplyResources(Me.smnuDisplayApprove, "smnuDisplayApprove")
        '
        'smnuDisplayRemarks
        '
        Me.smnuDisplayRemarks.Name = "smnuDisplayRemarks"
        resources.ApplyResources(Me.smnuDisplayRemarks, "smnuDisplayRemarks")
        '
        'smnuDisplayTax
        '
        Me.smnuDisplayTax.Name = "smnuDisplayTax"
        resources.ApplyResources(Me.smnuDisplayTax, "smnuDisplayTax")
        '
        'smnuDisplayPersonInCharge
        '
        Me.smnuDisplayPersonInCharge.Name = "smnuDisplayPersonInCharge"
        resources.ApplyResources(Me.smnuDisplayPersonInCharge, "smnuDisplayPersonInCharge")
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        resources.ApplyResources(Me.smnuDisplayUserId, "smnuDisplayUserId")
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        resources.ApplyResources(Me.smnuDisplayUpdateTime, "smnuDisplayUpdateTime")
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        resources.ApplyResources(Me.smnuExportExcel, "smnuExportExcel")
        '
        'smnuSelect
        '
        Me.smnuSelect.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSelect.Name = "smnuSelect"
        resources.ApplyResources(Me.smnuSelect, "smnuSelect")
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        resources.ApplyResources(Me.FilterToolStripMenuItem, "FilterToolStripMenuItem")
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.cmdFind, "cmdFind")
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtShipper
        '
        resources.ApplyResources(Me.txtShipper, "txtShipper")
        Me.txtShipper.Name = "txtShipper"
        '
        'cboFind
        '
        resources.ApplyResources(Me.cboFind, "cboFind")
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Name = "cboFind"
        '
        'dgdShipper
        '
        Me.dgdShipper.AllowUserToAddRows = False
        Me.dgdShipper.AllowUserToDeleteRows = False
        Me.dgdShipper.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgdShipper, "dgdShipper")
        Me.dgdShipper.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdShipper.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgdShipper.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdShipper.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Shipper_Id, Me.SHIPPER_Code, Me.Shipper1, Me.shipper2, Me.shipper3, Me.Shipper4, Me.Shipper5, Me.Shipper_6, Me.Tax, Me.Email, Me.Website, Me.PersonInCharge, Me.NumOfTransaction, Me.Remarks, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdShipper.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgdShipper.Name = "dgdShipper"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdShipper.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        '
        'Shipper_Id
        '
        Me.Shipper_Id.DataPropertyName = "Shipper_Id"
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shipper_Id.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.Shipper_Id, "Shipper_Id")
        Me.Shipper_Id.Name = "Shipper_Id"
        Me.Shipper_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SHIPPER_Code
        '
        Me.SHIPPER_Code.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SHIPPER_Code.DataPropertyName = "SHIPPER_Code"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        Me.SHIPPER_Code.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.SHIPPER_Code, "SHIPPER_Code")
        Me.SHIPPER_Code.Name = "SHIPPER_Code"
        '
        'Shipper1
        '
        Me.Shipper1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper1.DataPropertyName = "SHIPPER_1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        Me.Shipper1.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.Shipper1, "Shipper1")
        Me.Shipper1.Name = "Shipper1"
        '
        'shipper2
        '
        Me.shipper2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.shipper2.DataPropertyName = "Shipper_2"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        Me.shipper2.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.shipper2, "shipper2")
        Me.shipper2.Name = "shipper2"
        '
        'shipper3
        '
        Me.shipper3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.shipper3.DataPropertyName = "Shipper_3"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        Me.shipper3.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.shipper3, "shipper3")
        Me.shipper3.Name = "shipper3"
        '
        'Shipper4
        '
        Me.Shipper4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper4.DataPropertyName = "Shipper_4"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        Me.Shipper4.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.Shipper4, "Shipper4")
        Me.Shipper4.Name = "Shipper4"
        '
        'Shipper5
        '
        Me.Shipper5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper5.DataPropertyName = "Shipper_5"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        Me.Shipper5.DefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.Shipper5, "Shipper5")
        Me.Shipper5.Name = "Shipper5"
        '
        'Shipper_6
        '
        Me.Shipper_6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Shipper_6.DataPropertyName = "Shipper_6"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        Me.Shipper_6.DefaultCellStyle = DataGridViewCellStyle20
        resources.ApplyResources(Me.Shipper_6, "Shipper_6")
        Me.Shipper_6.Name = "Shipper_6"
        '
        'Tax
        '
        Me.Tax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Tax.DataPropertyName = "Tax"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.Tax.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.Tax, "Tax")
        Me.Tax.Name = "Tax"
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.Email.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.Email, "Email")
        Me.Email.Name = "Email"
        '
        'Website
        '
        Me.Website.DataPropertyName = "website"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.Website.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.Website, "Website")
        Me.Website.Name = "Website"
        '
        'PersonInCharge
        '
        Me.PersonInCharge.DataPropertyName = "PersonInCharge"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        Me.PersonInCharge.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.PersonInCharge, "PersonInCharge")
        Me.PersonInCharge.Name = "PersonInCharge"
        '
        'NumOfTransaction
        '
        Me.NumOfTransaction.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NumOfTransaction.DataPropertyName = "NumOfTransaction"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.NumOfTransaction.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.NumOfTransaction, "NumOfTransaction")
        Me.NumOfTransaction.Name = "NumOfTransaction"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "Remarks"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.Remarks.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.Remarks, "Remarks")
        Me.Remarks.Name = "Remarks"
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        resources.ApplyResources(Me.Editable, "Editable")
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        resources.ApplyResources(Me.Continued, "Continued")
        Me.Continued.Name = "Continued"
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        resources.ApplyResources(Me.Approve, "Approve")
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'UserId
        '
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.UserId, "UserId")
        Me.UserId.Name = "UserId"
        '
        'UpdateTime
        '
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.UpdateTime, "UpdateTime")
        Me.UpdateTime.Name = "UpdateTime"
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
        resources.ApplyResources(Me.fraUpdate, "fraUpdate")
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.TabStop = False
        '
        'cmdFilter
        '
        resources.ApplyResources(Me.cmdFilter, "cmdFilter")
        Me.cmdFilter.Name = "cmdFilter"
        Me.cmdFilter.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Name = "Label1"
        '
        'txtWebsite
        '
        resources.ApplyResources(Me.txtWebsite, "txtWebsite")
        Me.txtWebsite.ForeColor = System.Drawing.Color.Blue
        Me.txtWebsite.Name = "txtWebsite"
        '
        'txtName5
        '
        resources.ApplyResources(Me.txtName5, "txtName5")
        Me.txtName5.ForeColor = System.Drawing.Color.Blue
        Me.txtName5.Name = "txtName5"
        '
        'txtName4
        '
        resources.ApplyResources(Me.txtName4, "txtName4")
        Me.txtName4.ForeColor = System.Drawing.Color.Blue
        Me.txtName4.Name = "txtName4"
        '
        'txtName3
        '
        resources.ApplyResources(Me.txtName3, "txtName3")
        Me.txtName3.ForeColor = System.Drawing.Color.Blue
        Me.txtName3.Name = "txtName3"
        '
        'txtName2
        '
        resources.ApplyResources(Me.txtName2, "txtName2")
        Me.txtName2.ForeColor = System.Drawing.Color.Blue
        Me.txtName2.Name = "txtName2"
        '
        'lblPersonInCharge
        '
        resources.ApplyResources(Me.lblPersonInCharge, "lblPersonInCharge")
        Me.lblPersonInCharge.ForeColor = System.Drawing.Color.Blue
        Me.lblPersonInCharge.Name = "lblPersonInCharge"
        '
        'txtPersonInCharge
        '
        resources.ApplyResources(Me.txtPersonInCharge, "txtPersonInCharge")
        Me.txtPersonInCharge.ForeColor = System.Drawing.Color.Blue
        Me.txtPersonInCharge.Name = "txtPersonInCharge"
        '
        'lblCode
        '
        resources.ApplyResources(Me.lblCode, "lblCode")
        Me.lblCode.ForeColor = System.Drawing.Color.Blue
        Me.lblCode.Name = "lblCode"
        '
        'txtCode
        '
        resources.ApplyResources(Me.txtCode, "txtCode")
        Me.txtCode.ForeColor = System.Drawing.Color.Blue
        Me.txtCode.Name = "txtCode"
        '
        'lblRemarks
        '
        resources.ApplyResources(Me.lblRemarks, "lblRemarks")
        Me.lblRemarks.ForeColor = System.Drawing.Color.Blue
        Me.lblRemarks.Name = "lblRemarks"
        '
        'txtRemarks
        '
        resources.ApplyResources(Me.txtRemarks, "txtRemarks")
        Me.txtRemarks.ForeColor = System.Drawing.Color.Blue
        Me.txtRemarks.Name = "txtRemarks"
        '
        'TxtName
        '
        resources.ApplyResources(Me.TxtName, "TxtName")
        Me.TxtName.ForeColor = System.Drawing.Color.Blue
        Me.TxtName.Name = "TxtName"
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblEmail
        '
        resources.ApplyResources(Me.lblEmail, "lblEmail")
        Me.lblEmail.ForeColor = System.Drawing.Color.Blue
        Me.lblEmail.Name = "lblEmail"
        '
        'txtEmail
        '
        resources.ApplyResources(Me.txtEmail, "txtEmail")
        Me.txtEmail.ForeColor = System.Drawing.Color.Blue
        Me.txtEmail.Name = "txtEmail"
        '
        'lbltax
        '
        resources.ApplyResources(Me.lbltax, "lbltax")
        Me.lbltax.ForeColor = System.Drawing.Color.Blue
        Me.lbltax.Name = "lbltax"
        '
        'txtTax
        '
        resources.ApplyResources(Me.txtTax, "txtTax")
        Me.txtTax.ForeColor = System.Drawing.Color.Blue
        Me.txtTax.Name = "txtTax"
        '
        'txtName1
        '
        resources.ApplyResources(Me.txtName1, "txtName1")
        Me.txtName1.ForeColor = System.Drawing.Color.Blue
        Me.txtName1.Name = "txtName1"
        '
        'lblName
        '
        resources.ApplyResources(Me.lblName, "lblName")
        Me.lblName.ForeColor = System.Drawing.Color.Blue
        Me.lblName.Name = "lblName"
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.txtTextFilter)
        Me.grpFilter.Controls.Add(Me.Label11)
        Me.grpFilter.Controls.Add(Me.cmdCancelFilter)
        Me.grpFilter.Controls.Add(Me.cmdOkFilter)
        resources.ApplyResources(Me.grpFilter, "grpFilter")
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.TabStop = False
        '
        'txtTextFilter
        '
        resources.ApplyResources(Me.txtTextFilter, "txtTextFilter")
        Me.txtTextFilter.Name = "txtTextFilter"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'cmdCancelFilter
        '
        resources.ApplyResources(Me.cmdCancelFilter, "cmdCancelFilter")
        Me.cmdCancelFilter.Name = "cmdCancelFilter"
        Me.cmdCancelFilter.UseVisualStyleBackColor = True
        '
        'cmdOkFilter
        '
        resources.ApplyResources(Me.cmdOkFilter, "cmdOkFilter")
        Me.cmdOkFilter.Name = "cmdOkFilter"
        Me.cmdOkFilter.UseVisualStyleBackColor = True
        '
        'frmListShipper
        '
        Me.AcceptButton = Me.cmdFind
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdShipper)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtShipper)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListShipper"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdShipper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUserId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUpdateTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents txtShipper As System.Windows.Forms.TextBox
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents dgdShipper As System.Windows.Forms.DataGridView
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lbltax As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents NameF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents smnuDisplayRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents smnuDisplayCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayNumOfTransaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblPersonInCharge As System.Windows.Forms.Label
    Friend WithEvents txtPersonInCharge As System.Windows.Forms.TextBox
    Friend WithEvents txtName5 As System.Windows.Forms.TextBox
    Friend WithEvents txtName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents smnuDisplayTax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayPersonInCharge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuSelect As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFilter As System.Windows.Forms.Button
    Friend WithEvents grpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents txtTextFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdCancelFilter As System.Windows.Forms.Button
    Friend WithEvents cmdOkFilter As System.Windows.Forms.Button
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListCustomer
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
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuReportCusMarket = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuReportCusPIC = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colcustomer_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCustomer_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEnglishName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coladdressTiengviet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coltaxcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colATTN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.lblEnglishName = New System.Windows.Forms.Label
        Me.txtEnglishName = New System.Windows.Forms.TextBox
        Me.lblTaxCode = New System.Windows.Forms.Label
        Me.txtTaxCode = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblAddressTV = New System.Windows.Forms.Label
        Me.txtAddressTV = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblATTN = New System.Windows.Forms.Label
        Me.txtATTN = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuSelect, Me.smnuExportExcel, Me.smnuReportCusMarket, Me.smnuReportCusPIC, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip.Text = "MenuStrip"
        Me.MenuStrip.Name = "MenuStrip"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Text = "&Insert"
        Me.smnuAdd.Name = "smnuAdd"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Text = "&Edit"
        Me.smnuEdit.Name = "smnuEdit"
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Text = "&Delete"
        Me.smnuDelete.Name = "smnuDelete"
        '
        'smnuSelect
        '
        Me.smnuSelect.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSelect.Text = "&Select"
        Me.smnuSelect.Name = "smnuSelect"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Text = "Export &Excel"
        Me.smnuExportExcel.Name = "smnuExportExcel"
        '
        'smnuReportCusMarket
        '
        Me.smnuReportCusMarket.ForeColor = System.Drawing.Color.Maroon
        Me.smnuReportCusMarket.Text = "Report Cus. &Market"
        Me.smnuReportCusMarket.Name = "smnuReportCusMarket"
        '
        'smnuReportCusPIC
        '
        Me.smnuReportCusPIC.ForeColor = System.Drawing.Color.Maroon
        Me.smnuReportCusPIC.Text = "Report Cus. &PIC"
        Me.smnuReportCusPIC.Name = "smnuReportCusPIC"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.Name = "smnuExit"
        '
        'cboFind
        '
        Me.cboFind.Location = New System.Drawing.Point(12, 30)
        Me.cboFind.Size = New System.Drawing.Size(150, 21)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.TabIndex = 0
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(168, 30)
        Me.txtFind.Size = New System.Drawing.Size(630, 20)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.TabIndex = 1
        '
        'cmdFind
        '
        Me.cmdFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFind.Location = New System.Drawing.Point(807, 28)
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.TabIndex = 2
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colcustomer_id, Me.colCustomer_Code, Me.colcompany, Me.colEnglishName, Me.colAddress, Me.coladdressTiengviet, Me.coltaxcode, Me.colTel, Me.colFax, Me.colEmail, Me.colATTN})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(876, 292)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colcustomer_id
        '
        Me.colcustomer_id.DataPropertyName = "customer_id"
        Me.colcustomer_id.HeaderText = "Id"
        Me.colcustomer_id.Visible = False
        Me.colcustomer_id.Name = "customer_id"
        '
        'colCustomer_Code
        '
        Me.colCustomer_Code.DataPropertyName = "Customer_Code"
        Me.colCustomer_Code.HeaderText = "Code"
        Me.colCustomer_Code.Name = "Customer_Code"
        '
        'colcompany
        '
        Me.colcompany.DataPropertyName = "company"
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "company"
        '
        'colEnglishName
        '
        Me.colEnglishName.DataPropertyName = "EnglishName"
        Me.colEnglishName.HeaderText = "English name"
        Me.colEnglishName.Name = "EnglishName"
        '
        'colAddress
        '
        Me.colAddress.DataPropertyName = "Address"
        Me.colAddress.HeaderText = "Address"
        Me.colAddress.Name = "Address"
        '
        'coladdressTiengviet
        '
        Me.coladdressTiengviet.DataPropertyName = "addressTiengviet"
        Me.coladdressTiengviet.HeaderText = "Địa chỉ (tiếng Việt)"
        Me.coladdressTiengviet.Name = "addressTiengviet"
        '
        'coltaxcode
        '
        Me.coltaxcode.DataPropertyName = "taxcode"
        Me.coltaxcode.HeaderText = "Tax code"
        Me.coltaxcode.Name = "taxcode"
        '
        'colTel
        '
        Me.colTel.DataPropertyName = "Tel"
        Me.colTel.HeaderText = "Tel"
        Me.colTel.Name = "Tel"
        '
        'colFax
        '
        Me.colFax.DataPropertyName = "Fax"
        Me.colFax.HeaderText = "Fax"
        Me.colFax.Name = "Fax"
        '
        'colEmail
        '
        Me.colEmail.DataPropertyName = "Email"
        Me.colEmail.HeaderText = "Email"
        Me.colEmail.Name = "Email"
        '
        'colATTN
        '
        Me.colATTN.DataPropertyName = "ATTN"
        Me.colATTN.HeaderText = "Contact"
        Me.colATTN.Name = "ATTN"
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblCode)
        Me.fraUpdate.Controls.Add(Me.txtCode)
        Me.fraUpdate.Controls.Add(Me.lblCompany)
        Me.fraUpdate.Controls.Add(Me.txtCompany)
        Me.fraUpdate.Controls.Add(Me.lblEnglishName)
        Me.fraUpdate.Controls.Add(Me.txtEnglishName)
        Me.fraUpdate.Controls.Add(Me.lblTaxCode)
        Me.fraUpdate.Controls.Add(Me.txtTaxCode)
        Me.fraUpdate.Controls.Add(Me.lblAddress)
        Me.fraUpdate.Controls.Add(Me.txtAddress)
        Me.fraUpdate.Controls.Add(Me.lblAddressTV)
        Me.fraUpdate.Controls.Add(Me.txtAddressTV)
        Me.fraUpdate.Controls.Add(Me.lblTel)
        Me.fraUpdate.Controls.Add(Me.txtTel)
        Me.fraUpdate.Controls.Add(Me.lblFax)
        Me.fraUpdate.Controls.Add(Me.txtFax)
        Me.fraUpdate.Controls.Add(Me.lblEmail)
        Me.fraUpdate.Controls.Add(Me.txtEmail)
        Me.fraUpdate.Controls.Add(Me.lblATTN)
        Me.fraUpdate.Controls.Add(Me.txtATTN)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 356)
        Me.fraUpdate.Size = New System.Drawing.Size(876, 196)
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.TabIndex = 4
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Location = New System.Drawing.Point(10, 24)
        Me.lblCode.Text = "Code"
        Me.lblCode.Name = "lblCode"
        Me.lblCode.TabIndex = 5
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(120, 20)
        Me.txtCode.Size = New System.Drawing.Size(303, 20)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.TabIndex = 6
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(448, 24)
        Me.lblCompany.Text = "Company"
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.TabIndex = 7
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(558, 20)
        Me.txtCompany.Size = New System.Drawing.Size(303, 20)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.TabIndex = 8
        '
        'lblEnglishName
        '
        Me.lblEnglishName.AutoSize = True
        Me.lblEnglishName.Location = New System.Drawing.Point(10, 50)
        Me.lblEnglishName.Text = "English name"
        Me.lblEnglishName.Name = "lblEnglishName"
        Me.lblEnglishName.TabIndex = 9
        '
        'txtEnglishName
        '
        Me.txtEnglishName.Location = New System.Drawing.Point(120, 46)
        Me.txtEnglishName.Size = New System.Drawing.Size(303, 20)
        Me.txtEnglishName.Name = "txtEnglishName"
        Me.txtEnglishName.TabIndex = 10
        '
        'lblTaxCode
        '
        Me.lblTaxCode.AutoSize = True
        Me.lblTaxCode.Location = New System.Drawing.Point(448, 50)
        Me.lblTaxCode.Text = "Tax code"
        Me.lblTaxCode.Name = "lblTaxCode"
        Me.lblTaxCode.TabIndex = 11
        '
        'txtTaxCode
        '
        Me.txtTaxCode.Location = New System.Drawing.Point(558, 46)
        Me.txtTaxCode.Size = New System.Drawing.Size(303, 20)
        Me.txtTaxCode.Name = "txtTaxCode"
        Me.txtTaxCode.TabIndex = 12
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(10, 76)
        Me.lblAddress.Text = "Address"
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.TabIndex = 13
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(120, 72)
        Me.txtAddress.Size = New System.Drawing.Size(303, 20)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.TabIndex = 14
        '
        'lblAddressTV
        '
        Me.lblAddressTV.AutoSize = True
        Me.lblAddressTV.Location = New System.Drawing.Point(448, 76)
        Me.lblAddressTV.Text = "Địa chỉ (TV)"
        Me.lblAddressTV.Name = "lblAddressTV"
        Me.lblAddressTV.TabIndex = 15
        '
        'txtAddressTV
        '
        Me.txtAddressTV.Location = New System.Drawing.Point(558, 72)
        Me.txtAddressTV.Size = New System.Drawing.Size(303, 20)
        Me.txtAddressTV.Name = "txtAddressTV"
        Me.txtAddressTV.TabIndex = 16
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(10, 102)
        Me.lblTel.Text = "Tel"
        Me.lblTel.Name = "lblTel"
        Me.lblTel.TabIndex = 17
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(120, 98)
        Me.txtTel.Size = New System.Drawing.Size(303, 20)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.TabIndex = 18
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(448, 102)
        Me.lblFax.Text = "Fax"
        Me.lblFax.Name = "lblFax"
        Me.lblFax.TabIndex = 19
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(558, 98)
        Me.txtFax.Size = New System.Drawing.Size(303, 20)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.TabIndex = 20
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(10, 128)
        Me.lblEmail.Text = "Email"
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 21
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(120, 124)
        Me.txtEmail.Size = New System.Drawing.Size(303, 20)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.TabIndex = 22
        '
        'lblATTN
        '
        Me.lblATTN.AutoSize = True
        Me.lblATTN.Location = New System.Drawing.Point(448, 128)
        Me.lblATTN.Text = "Contact (ATTN)"
        Me.lblATTN.Name = "lblATTN"
        Me.lblATTN.TabIndex = 23
        '
        'txtATTN
        '
        Me.txtATTN.Location = New System.Drawing.Point(558, 124)
        Me.txtATTN.Size = New System.Drawing.Size(303, 20)
        Me.txtATTN.Name = "txtATTN"
        Me.txtATTN.TabIndex = 24
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(696, 164)
        Me.cmdOK.Size = New System.Drawing.Size(80, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 25
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(784, 164)
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 26
        '
        'frmListCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmListCustomer"
        Me.Text = "List of Clients"
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuReportCusMarket As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuReportCusPIC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colcustomer_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCustomer_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEnglishName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coladdressTiengviet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colATTN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblEnglishName As System.Windows.Forms.Label
    Friend WithEvents txtEnglishName As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxCode As System.Windows.Forms.Label
    Friend WithEvents txtTaxCode As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressTV As System.Windows.Forms.Label
    Friend WithEvents txtAddressTV As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblATTN As System.Windows.Forms.Label
    Friend WithEvents txtATTN As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

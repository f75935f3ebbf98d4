<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserList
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
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colUsr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMOBILE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colmanager1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDiscontinued = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblUsr = New System.Windows.Forms.Label
        Me.txtUsr = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.lblManager = New System.Windows.Forms.Label
        Me.txtManager = New System.Windows.Forms.TextBox
        Me.lblDiscontinued = New System.Windows.Forms.Label
        Me.chkDiscontinued = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(820, 24)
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
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Text = "Export &Excel"
        Me.smnuExportExcel.Name = "smnuExportExcel"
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
        Me.txtFind.Size = New System.Drawing.Size(550, 20)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.TabIndex = 1
        '
        'cmdFind
        '
        Me.cmdFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFind.Location = New System.Drawing.Point(727, 28)
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.TabIndex = 2
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colUsr, Me.colName, Me.colDepartment, Me.colEmail, Me.colMOBILE, Me.colmanager1, Me.colDiscontinued})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(796, 278)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colUsr
        '
        Me.colUsr.DataPropertyName = "Usr"
        Me.colUsr.HeaderText = "User"
        Me.colUsr.Name = "Usr"
        '
        'colName
        '
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "Name"
        '
        'colDepartment
        '
        Me.colDepartment.DataPropertyName = "Department"
        Me.colDepartment.HeaderText = "Department"
        Me.colDepartment.Name = "Department"
        '
        'colEmail
        '
        Me.colEmail.DataPropertyName = "Email"
        Me.colEmail.HeaderText = "Email"
        Me.colEmail.Name = "Email"
        '
        'colMOBILE
        '
        Me.colMOBILE.DataPropertyName = "MOBILE"
        Me.colMOBILE.HeaderText = "Mobile"
        Me.colMOBILE.Name = "MOBILE"
        '
        'colmanager1
        '
        Me.colmanager1.DataPropertyName = "manager1"
        Me.colmanager1.HeaderText = "Manager"
        Me.colmanager1.Name = "manager1"
        '
        'colDiscontinued
        '
        Me.colDiscontinued.DataPropertyName = "Discontinued"
        Me.colDiscontinued.HeaderText = "Discontinued"
        Me.colDiscontinued.Name = "Discontinued"
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblUsr)
        Me.fraUpdate.Controls.Add(Me.txtUsr)
        Me.fraUpdate.Controls.Add(Me.lblName)
        Me.fraUpdate.Controls.Add(Me.txtName)
        Me.fraUpdate.Controls.Add(Me.lblDepartment)
        Me.fraUpdate.Controls.Add(Me.cboDepartment)
        Me.fraUpdate.Controls.Add(Me.lblEmail)
        Me.fraUpdate.Controls.Add(Me.txtEmail)
        Me.fraUpdate.Controls.Add(Me.lblMobile)
        Me.fraUpdate.Controls.Add(Me.txtMobile)
        Me.fraUpdate.Controls.Add(Me.lblManager)
        Me.fraUpdate.Controls.Add(Me.txtManager)
        Me.fraUpdate.Controls.Add(Me.lblDiscontinued)
        Me.fraUpdate.Controls.Add(Me.chkDiscontinued)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 342)
        Me.fraUpdate.Size = New System.Drawing.Size(796, 170)
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.TabIndex = 4
        '
        'lblUsr
        '
        Me.lblUsr.AutoSize = True
        Me.lblUsr.Location = New System.Drawing.Point(10, 24)
        Me.lblUsr.Text = "User (login)"
        Me.lblUsr.Name = "lblUsr"
        Me.lblUsr.TabIndex = 5
        '
        'txtUsr
        '
        Me.txtUsr.Location = New System.Drawing.Point(120, 20)
        Me.txtUsr.Size = New System.Drawing.Size(263, 20)
        Me.txtUsr.Name = "txtUsr"
        Me.txtUsr.TabIndex = 6
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(408, 24)
        Me.lblName.Text = "Name"
        Me.lblName.Name = "lblName"
        Me.lblName.TabIndex = 7
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(518, 20)
        Me.txtName.Size = New System.Drawing.Size(263, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 8
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Location = New System.Drawing.Point(10, 50)
        Me.lblDepartment.Text = "Department"
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.TabIndex = 9
        '
        'cboDepartment
        '
        Me.cboDepartment.Location = New System.Drawing.Point(120, 46)
        Me.cboDepartment.Size = New System.Drawing.Size(263, 20)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.TabIndex = 10
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(408, 50)
        Me.lblEmail.Text = "Email"
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 11
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(518, 46)
        Me.txtEmail.Size = New System.Drawing.Size(263, 20)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.TabIndex = 12
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(10, 76)
        Me.lblMobile.Text = "Mobile"
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.TabIndex = 13
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(120, 72)
        Me.txtMobile.Size = New System.Drawing.Size(263, 20)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.TabIndex = 14
        '
        'lblManager
        '
        Me.lblManager.AutoSize = True
        Me.lblManager.Location = New System.Drawing.Point(408, 76)
        Me.lblManager.Text = "Manager"
        Me.lblManager.Name = "lblManager"
        Me.lblManager.TabIndex = 15
        '
        'txtManager
        '
        Me.txtManager.Location = New System.Drawing.Point(518, 72)
        Me.txtManager.Size = New System.Drawing.Size(263, 20)
        Me.txtManager.Name = "txtManager"
        Me.txtManager.TabIndex = 16
        '
        'lblDiscontinued
        '
        Me.lblDiscontinued.AutoSize = True
        Me.lblDiscontinued.Location = New System.Drawing.Point(10, 102)
        Me.lblDiscontinued.Text = "Discontinued"
        Me.lblDiscontinued.Name = "lblDiscontinued"
        Me.lblDiscontinued.TabIndex = 17
        '
        'chkDiscontinued
        '
        Me.chkDiscontinued.AutoSize = True
        Me.chkDiscontinued.Location = New System.Drawing.Point(120, 100)
        Me.chkDiscontinued.Text = ""
        Me.chkDiscontinued.UseVisualStyleBackColor = True
        Me.chkDiscontinued.Name = "chkDiscontinued"
        Me.chkDiscontinued.TabIndex = 18
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(616, 138)
        Me.cmdOK.Size = New System.Drawing.Size(80, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 19
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(704, 138)
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 20
        '
        'frmUserList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmUserList"
        Me.Text = "User List"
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
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colUsr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDepartment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMOBILE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmanager1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDiscontinued As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblUsr As System.Windows.Forms.Label
    Friend WithEvents txtUsr As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents lblManager As System.Windows.Forms.Label
    Friend WithEvents txtManager As System.Windows.Forms.TextBox
    Friend WithEvents lblDiscontinued As System.Windows.Forms.Label
    Friend WithEvents chkDiscontinued As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserRightDepartment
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
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colUserRightDepartmentId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUsr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colValidityStart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colValidityEnd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.lblValidityStart = New System.Windows.Forms.Label
        Me.dtpValidityStart = New System.Windows.Forms.DateTimePicker
        Me.lblValidityEnd = New System.Windows.Forms.Label
        Me.dtpValidityEnd = New System.Windows.Forms.DateTimePicker
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(760, 24)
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
        Me.txtFind.Size = New System.Drawing.Size(490, 20)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.TabIndex = 1
        '
        'cmdFind
        '
        Me.cmdFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFind.Location = New System.Drawing.Point(667, 28)
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.TabIndex = 2
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colUserRightDepartmentId, Me.colUsr, Me.colUserName, Me.colDepartment, Me.colValidityStart, Me.colValidityEnd})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(736, 310)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colUserRightDepartmentId
        '
        Me.colUserRightDepartmentId.DataPropertyName = "UserRightDepartmentId"
        Me.colUserRightDepartmentId.HeaderText = "Id"
        Me.colUserRightDepartmentId.Visible = False
        Me.colUserRightDepartmentId.Name = "UserRightDepartmentId"
        '
        'colUsr
        '
        Me.colUsr.DataPropertyName = "Usr"
        Me.colUsr.HeaderText = "User"
        Me.colUsr.Name = "Usr"
        '
        'colUserName
        '
        Me.colUserName.DataPropertyName = "UserName"
        Me.colUserName.HeaderText = "Name"
        Me.colUserName.Name = "UserName"
        '
        'colDepartment
        '
        Me.colDepartment.DataPropertyName = "Department"
        Me.colDepartment.HeaderText = "Department"
        Me.colDepartment.Name = "Department"
        '
        'colValidityStart
        '
        Me.colValidityStart.DataPropertyName = "ValidityStart"
        Me.colValidityStart.HeaderText = "Valid from"
        Me.colValidityStart.Name = "ValidityStart"
        '
        'colValidityEnd
        '
        Me.colValidityEnd.DataPropertyName = "ValidityEnd"
        Me.colValidityEnd.HeaderText = "Valid until"
        Me.colValidityEnd.Name = "ValidityEnd"
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblUser)
        Me.fraUpdate.Controls.Add(Me.cboUser)
        Me.fraUpdate.Controls.Add(Me.lblDepartment)
        Me.fraUpdate.Controls.Add(Me.cboDepartment)
        Me.fraUpdate.Controls.Add(Me.lblValidityStart)
        Me.fraUpdate.Controls.Add(Me.dtpValidityStart)
        Me.fraUpdate.Controls.Add(Me.lblValidityEnd)
        Me.fraUpdate.Controls.Add(Me.dtpValidityEnd)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 374)
        Me.fraUpdate.Size = New System.Drawing.Size(736, 118)
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.TabIndex = 4
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(10, 24)
        Me.lblUser.Text = "User"
        Me.lblUser.Name = "lblUser"
        Me.lblUser.TabIndex = 5
        '
        'cboUser
        '
        Me.cboUser.Location = New System.Drawing.Point(120, 20)
        Me.cboUser.Size = New System.Drawing.Size(233, 20)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.TabIndex = 6
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Location = New System.Drawing.Point(378, 24)
        Me.lblDepartment.Text = "Department"
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.TabIndex = 7
        '
        'cboDepartment
        '
        Me.cboDepartment.Location = New System.Drawing.Point(488, 20)
        Me.cboDepartment.Size = New System.Drawing.Size(233, 20)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.TabIndex = 8
        '
        'lblValidityStart
        '
        Me.lblValidityStart.AutoSize = True
        Me.lblValidityStart.Location = New System.Drawing.Point(10, 50)
        Me.lblValidityStart.Text = "Valid from"
        Me.lblValidityStart.Name = "lblValidityStart"
        Me.lblValidityStart.TabIndex = 9
        '
        'dtpValidityStart
        '
        Me.dtpValidityStart.Location = New System.Drawing.Point(120, 46)
        Me.dtpValidityStart.Size = New System.Drawing.Size(233, 20)
        Me.dtpValidityStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpValidityStart.Name = "dtpValidityStart"
        Me.dtpValidityStart.TabIndex = 10
        '
        'lblValidityEnd
        '
        Me.lblValidityEnd.AutoSize = True
        Me.lblValidityEnd.Location = New System.Drawing.Point(378, 50)
        Me.lblValidityEnd.Text = "Valid until"
        Me.lblValidityEnd.Name = "lblValidityEnd"
        Me.lblValidityEnd.TabIndex = 11
        '
        'dtpValidityEnd
        '
        Me.dtpValidityEnd.Location = New System.Drawing.Point(488, 46)
        Me.dtpValidityEnd.Size = New System.Drawing.Size(233, 20)
        Me.dtpValidityEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpValidityEnd.Name = "dtpValidityEnd"
        Me.dtpValidityEnd.TabIndex = 12
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(556, 86)
        Me.cmdOK.Size = New System.Drawing.Size(80, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 13
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(644, 86)
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 14
        '
        'frmUserRightDepartment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 500)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmUserRightDepartment"
        Me.Text = "Quyền theo bộ phận (Department)"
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
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colUserRightDepartmentId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUsr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDepartment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValidityStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValidityEnd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lblValidityStart As System.Windows.Forms.Label
    Friend WithEvents dtpValidityStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblValidityEnd As System.Windows.Forms.Label
    Friend WithEvents dtpValidityEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

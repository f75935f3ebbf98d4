<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdOption = New System.Windows.Forms.DataGridView
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblfrmName = New System.Windows.Forms.Label
        Me.txtfrmName = New System.Windows.Forms.TextBox
        Me.lblOptionCode = New System.Windows.Forms.Label
        Me.txtOptionCode = New System.Windows.Forms.TextBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.txtDepartment = New System.Windows.Forms.TextBox
        Me.lblOptionName = New System.Windows.Forms.Label
        Me.txtOptionName = New System.Windows.Forms.TextBox
        Me.lblContinued = New System.Windows.Forms.Label
        Me.chkContinued = New System.Windows.Forms.CheckBox
        Me.lblOptionValue = New System.Windows.Forms.Label
        Me.txtOptionValue = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Text = "&Insert"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Text = "E&xit"
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(6, 30)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(400, 20)
        Me.txtFind.TabIndex = 0
        '
        'cmdFind
        '
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Location = New System.Drawing.Point(412, 28)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.TabIndex = 1
        Me.cmdFind.Text = "Find"
        '
        'dgdOption
        '
        Me.dgdOption.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdOption.AllowUserToAddRows = False
        Me.dgdOption.AllowUserToDeleteRows = False
        Me.dgdOption.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdOption.ReadOnly = True
        Me.dgdOption.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdOption.MultiSelect = False
        Me.dgdOption.Location = New System.Drawing.Point(6, 56)
        Me.dgdOption.Name = "dgdOption"
        Me.dgdOption.Size = New System.Drawing.Size(888, 330)
        Me.dgdOption.TabIndex = 2
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblfrmName)
        Me.fraUpdate.Controls.Add(Me.txtfrmName)
        Me.fraUpdate.Controls.Add(Me.lblOptionCode)
        Me.fraUpdate.Controls.Add(Me.txtOptionCode)
        Me.fraUpdate.Controls.Add(Me.lblDepartment)
        Me.fraUpdate.Controls.Add(Me.txtDepartment)
        Me.fraUpdate.Controls.Add(Me.lblOptionName)
        Me.fraUpdate.Controls.Add(Me.txtOptionName)
        Me.fraUpdate.Controls.Add(Me.lblContinued)
        Me.fraUpdate.Controls.Add(Me.chkContinued)
        Me.fraUpdate.Controls.Add(Me.lblOptionValue)
        Me.fraUpdate.Controls.Add(Me.txtOptionValue)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Location = New System.Drawing.Point(6, 392)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(888, 110)
        Me.fraUpdate.Text = "Update"
        '
        'lblfrmName
        '
        Me.lblfrmName.AutoSize = True
        Me.lblfrmName.Location = New System.Drawing.Point(10, 23)
        Me.lblfrmName.Name = "lblfrmName"
        Me.lblfrmName.Text = "Form"
        '
        'txtfrmName
        '
        Me.txtfrmName.Location = New System.Drawing.Point(100, 20)
        Me.txtfrmName.Name = "txtfrmName"
        Me.txtfrmName.Size = New System.Drawing.Size(280, 20)
        Me.txtfrmName.TabIndex = 3
        '
        'lblOptionCode
        '
        Me.lblOptionCode.AutoSize = True
        Me.lblOptionCode.Location = New System.Drawing.Point(430, 23)
        Me.lblOptionCode.Name = "lblOptionCode"
        Me.lblOptionCode.Text = "Option code"
        '
        'txtOptionCode
        '
        Me.txtOptionCode.Location = New System.Drawing.Point(520, 20)
        Me.txtOptionCode.Name = "txtOptionCode"
        Me.txtOptionCode.Size = New System.Drawing.Size(280, 20)
        Me.txtOptionCode.TabIndex = 4
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Location = New System.Drawing.Point(10, 49)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Text = "Department"
        '
        'txtDepartment
        '
        Me.txtDepartment.Location = New System.Drawing.Point(100, 46)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Size = New System.Drawing.Size(280, 20)
        Me.txtDepartment.TabIndex = 5
        '
        'lblOptionName
        '
        Me.lblOptionName.AutoSize = True
        Me.lblOptionName.Location = New System.Drawing.Point(430, 49)
        Me.lblOptionName.Name = "lblOptionName"
        Me.lblOptionName.Text = "Option name"
        '
        'txtOptionName
        '
        Me.txtOptionName.Location = New System.Drawing.Point(520, 46)
        Me.txtOptionName.Name = "txtOptionName"
        Me.txtOptionName.Size = New System.Drawing.Size(280, 20)
        Me.txtOptionName.TabIndex = 6
        '
        'lblContinued
        '
        Me.lblContinued.AutoSize = True
        Me.lblContinued.Location = New System.Drawing.Point(10, 75)
        Me.lblContinued.Name = "lblContinued"
        Me.lblContinued.Text = "Continued"
        '
        'chkContinued
        '
        Me.chkContinued.AutoSize = True
        Me.chkContinued.Location = New System.Drawing.Point(100, 72)
        Me.chkContinued.Name = "chkContinued"
        Me.chkContinued.Size = New System.Drawing.Size(280, 17)
        Me.chkContinued.TabIndex = 7
        '
        'lblOptionValue
        '
        Me.lblOptionValue.AutoSize = True
        Me.lblOptionValue.Location = New System.Drawing.Point(430, 75)
        Me.lblOptionValue.Name = "lblOptionValue"
        Me.lblOptionValue.Text = "Option value"
        '
        'txtOptionValue
        '
        Me.txtOptionValue.Location = New System.Drawing.Point(520, 72)
        Me.txtOptionValue.Name = "txtOptionValue"
        Me.txtOptionValue.Size = New System.Drawing.Size(280, 20)
        Me.txtOptionValue.TabIndex = 8
        '
        'cmdOK
        '
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Location = New System.Drawing.Point(700, 82)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Location = New System.Drawing.Point(790, 82)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancel"
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 508)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdOption)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmOption"
        Me.Text = "Option"
        CType(Me.dgdOption, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdOption As System.Windows.Forms.DataGridView
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblfrmName As System.Windows.Forms.Label
    Friend WithEvents txtfrmName As System.Windows.Forms.TextBox
    Friend WithEvents lblOptionCode As System.Windows.Forms.Label
    Friend WithEvents txtOptionCode As System.Windows.Forms.TextBox
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
    Friend WithEvents lblOptionName As System.Windows.Forms.Label
    Friend WithEvents txtOptionName As System.Windows.Forms.TextBox
    Friend WithEvents lblContinued As System.Windows.Forms.Label
    Friend WithEvents chkContinued As System.Windows.Forms.CheckBox
    Friend WithEvents lblOptionValue As System.Windows.Forms.Label
    Friend WithEvents txtOptionValue As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListCharge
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
        Me.smnuApprove = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayCharge = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayApprove = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUserId = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDisplayUpdateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.txtCharge = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdCharge = New System.Windows.Forms.DataGridView
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblCharge_CODE = New System.Windows.Forms.Label
        Me.txtCharge_CODE = New System.Windows.Forms.TextBox
        Me.lblChargeName = New System.Windows.Forms.Label
        Me.txtChargeName = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuApprove, Me.smnuDisplay, Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(800, 24)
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
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Text = "&Delete"
        '
        'smnuApprove
        '
        Me.smnuApprove.ForeColor = System.Drawing.Color.Maroon
        Me.smnuApprove.Name = "smnuApprove"
        Me.smnuApprove.Text = "&Approve"
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayCharge, Me.smnuDisplayApprove, Me.smnuDisplayUserId, Me.smnuDisplayUpdateTime})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.Text = "Dis&play"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Text = "Export &Excel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Text = "E&xit"
        '
        'smnuDisplayCharge
        '
        Me.smnuDisplayCharge.Name = "smnuDisplayCharge"
        Me.smnuDisplayCharge.Text = "Charge"
        '
        'smnuDisplayApprove
        '
        Me.smnuDisplayApprove.Name = "smnuDisplayApprove"
        Me.smnuDisplayApprove.Text = "Approve"
        '
        'smnuDisplayUserId
        '
        Me.smnuDisplayUserId.Name = "smnuDisplayUserId"
        Me.smnuDisplayUserId.Text = "User Id"
        '
        'smnuDisplayUpdateTime
        '
        Me.smnuDisplayUpdateTime.Name = "smnuDisplayUpdateTime"
        Me.smnuDisplayUpdateTime.Text = "Update Time"
        '
        'cboFind
        '
        Me.cboFind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFind.Location = New System.Drawing.Point(6, 30)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(120, 21)
        Me.cboFind.TabIndex = 0
        '
        'txtCharge
        '
        Me.txtCharge.Location = New System.Drawing.Point(132, 30)
        Me.txtCharge.Name = "txtCharge"
        Me.txtCharge.Size = New System.Drawing.Size(400, 20)
        Me.txtCharge.TabIndex = 1
        '
        'cmdFind
        '
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Location = New System.Drawing.Point(538, 28)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.TabIndex = 2
        Me.cmdFind.Text = "Find"
        '
        'dgdCharge
        '
        Me.dgdCharge.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCharge.AllowUserToAddRows = False
        Me.dgdCharge.AllowUserToDeleteRows = False
        Me.dgdCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCharge.ReadOnly = True
        Me.dgdCharge.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdCharge.MultiSelect = False
        Me.dgdCharge.Location = New System.Drawing.Point(6, 56)
        Me.dgdCharge.Name = "dgdCharge"
        Me.dgdCharge.Size = New System.Drawing.Size(788, 330)
        Me.dgdCharge.TabIndex = 3
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblCharge_CODE)
        Me.fraUpdate.Controls.Add(Me.txtCharge_CODE)
        Me.fraUpdate.Controls.Add(Me.lblChargeName)
        Me.fraUpdate.Controls.Add(Me.txtChargeName)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Location = New System.Drawing.Point(6, 392)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(788, 84)
        Me.fraUpdate.Text = "Update"
        '
        'lblCharge_CODE
        '
        Me.lblCharge_CODE.AutoSize = True
        Me.lblCharge_CODE.Location = New System.Drawing.Point(10, 23)
        Me.lblCharge_CODE.Name = "lblCharge_CODE"
        Me.lblCharge_CODE.Text = "Charge Code"
        '
        'txtCharge_CODE
        '
        Me.txtCharge_CODE.Location = New System.Drawing.Point(100, 20)
        Me.txtCharge_CODE.Name = "txtCharge_CODE"
        Me.txtCharge_CODE.Size = New System.Drawing.Size(400, 20)
        Me.txtCharge_CODE.TabIndex = 4
        '
        'lblChargeName
        '
        Me.lblChargeName.AutoSize = True
        Me.lblChargeName.Location = New System.Drawing.Point(10, 49)
        Me.lblChargeName.Name = "lblChargeName"
        Me.lblChargeName.Text = "Charge"
        '
        'txtChargeName
        '
        Me.txtChargeName.Location = New System.Drawing.Point(100, 46)
        Me.txtChargeName.Name = "txtChargeName"
        Me.txtChargeName.Size = New System.Drawing.Size(400, 20)
        Me.txtChargeName.TabIndex = 5
        '
        'cmdOK
        '
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Location = New System.Drawing.Point(600, 50)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Location = New System.Drawing.Point(690, 50)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        '
        'frmListCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 482)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdCharge)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtCharge)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmListCharge"
        Me.Text = "List Charge"
        CType(Me.dgdCharge, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents smnuApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayCharge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUserId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUpdateTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents txtCharge As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdCharge As System.Windows.Forms.DataGridView
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblCharge_CODE As System.Windows.Forms.Label
    Friend WithEvents txtCharge_CODE As System.Windows.Forms.TextBox
    Friend WithEvents lblChargeName As System.Windows.Forms.Label
    Friend WithEvents txtChargeName As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

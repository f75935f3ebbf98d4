<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCurrency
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
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdCurrency = New System.Windows.Forms.DataGridView
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.txtCurrency = New System.Windows.Forms.TextBox
        Me.lblExchange = New System.Windows.Forms.Label
        Me.txtExchange = New System.Windows.Forms.TextBox
        Me.lblUpdateTime = New System.Windows.Forms.Label
        Me.dtpUpdateTime = New System.Windows.Forms.DateTimePicker
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuApprove, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(700, 24)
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
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Text = "E&xit"
        '
        'dgdCurrency
        '
        Me.dgdCurrency.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCurrency.AllowUserToAddRows = False
        Me.dgdCurrency.AllowUserToDeleteRows = False
        Me.dgdCurrency.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCurrency.ReadOnly = True
        Me.dgdCurrency.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdCurrency.MultiSelect = False
        Me.dgdCurrency.Location = New System.Drawing.Point(6, 30)
        Me.dgdCurrency.Name = "dgdCurrency"
        Me.dgdCurrency.Size = New System.Drawing.Size(688, 300)
        Me.dgdCurrency.TabIndex = 0
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblCurrency)
        Me.fraUpdate.Controls.Add(Me.txtCurrency)
        Me.fraUpdate.Controls.Add(Me.lblExchange)
        Me.fraUpdate.Controls.Add(Me.txtExchange)
        Me.fraUpdate.Controls.Add(Me.lblUpdateTime)
        Me.fraUpdate.Controls.Add(Me.dtpUpdateTime)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Location = New System.Drawing.Point(6, 336)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(688, 110)
        Me.fraUpdate.Text = "Update"
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Location = New System.Drawing.Point(10, 23)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Text = "Currency"
        '
        'txtCurrency
        '
        Me.txtCurrency.Location = New System.Drawing.Point(130, 20)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Size = New System.Drawing.Size(160, 20)
        Me.txtCurrency.TabIndex = 1
        '
        'lblExchange
        '
        Me.lblExchange.AutoSize = True
        Me.lblExchange.Location = New System.Drawing.Point(10, 49)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Text = "Exchange (VND)"
        '
        'txtExchange
        '
        Me.txtExchange.Location = New System.Drawing.Point(130, 46)
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.Size = New System.Drawing.Size(160, 20)
        Me.txtExchange.TabIndex = 2
        '
        'lblUpdateTime
        '
        Me.lblUpdateTime.AutoSize = True
        Me.lblUpdateTime.Location = New System.Drawing.Point(10, 75)
        Me.lblUpdateTime.Name = "lblUpdateTime"
        Me.lblUpdateTime.Text = "From (UpdateTime)"
        '
        'dtpUpdateTime
        '
        Me.dtpUpdateTime.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpUpdateTime.Location = New System.Drawing.Point(130, 72)
        Me.dtpUpdateTime.Name = "dtpUpdateTime"
        Me.dtpUpdateTime.Size = New System.Drawing.Size(160, 20)
        Me.dtpUpdateTime.TabIndex = 3
        '
        'cmdOK
        '
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Location = New System.Drawing.Point(500, 74)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Location = New System.Drawing.Point(590, 74)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        '
        'frmCurrency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 452)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdCurrency)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmCurrency"
        Me.Text = "Currency"
        CType(Me.dgdCurrency, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgdCurrency As System.Windows.Forms.DataGridView
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents lblExchange As System.Windows.Forms.Label
    Friend WithEvents txtExchange As System.Windows.Forms.TextBox
    Friend WithEvents lblUpdateTime As System.Windows.Forms.Label
    Friend WithEvents dtpUpdateTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

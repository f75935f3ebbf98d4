<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewHistory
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
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdHistory = New System.Windows.Forms.DataGridView
        Me.dgdRecord = New System.Windows.Forms.DataGridView
        CType(Me.dgdHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgdRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Text = "E&xit"
        '
        'dgdHistory
        '
        Me.dgdHistory.AllowUserToAddRows = False
        Me.dgdHistory.AllowUserToDeleteRows = False
        Me.dgdHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdHistory.Location = New System.Drawing.Point(6, 30)
        Me.dgdHistory.MultiSelect = False
        Me.dgdHistory.Name = "dgdHistory"
        Me.dgdHistory.ReadOnly = True
        Me.dgdHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdHistory.Size = New System.Drawing.Size(888, 220)
        Me.dgdHistory.TabIndex = 0
        '
        'dgdRecord
        '
        Me.dgdRecord.AllowUserToAddRows = False
        Me.dgdRecord.AllowUserToDeleteRows = False
        Me.dgdRecord.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdRecord.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgdRecord.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdRecord.Location = New System.Drawing.Point(6, 256)
        Me.dgdRecord.Name = "dgdRecord"
        Me.dgdRecord.ReadOnly = True
        Me.dgdRecord.Size = New System.Drawing.Size(888, 288)
        Me.dgdRecord.TabIndex = 1
        '
        'frmViewHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 550)
        Me.Controls.Add(Me.dgdRecord)
        Me.Controls.Add(Me.dgdHistory)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmViewHistory"
        Me.Text = "View History"
        CType(Me.dgdHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgdRecord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgdHistory As System.Windows.Forms.DataGridView
    Friend WithEvents dgdRecord As System.Windows.Forms.DataGridView
End Class

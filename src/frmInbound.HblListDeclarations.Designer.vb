Partial Class frmInbound
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboMBL As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dgdHBL As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtHBL As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdOKAll As System.Windows.Forms.Button
    Friend WithEvents CopyFromToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmdExitCopy As System.Windows.Forms.Button
    Friend WithEvents cmdOKCopy As System.Windows.Forms.Button
    Friend WithEvents cboCopyHBL As System.Windows.Forms.ComboBox
    Friend WithEvents ExportXlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents cboCusDebitIn As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents cboCusCreditIn As System.Windows.Forms.ComboBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents cmdJOB As System.Windows.Forms.Button
    Friend WithEvents txtTongKhoi As System.Windows.Forms.TextBox
    Friend WithEvents txtTongKg As System.Windows.Forms.TextBox
    Friend WithEvents txtTongKien As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cmdCal As System.Windows.Forms.Button
    Friend WithEvents cboCopyHBLFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents BLIB_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents order As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REF As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

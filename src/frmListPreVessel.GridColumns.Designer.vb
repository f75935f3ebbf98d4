Partial Class frmListPreVessel
    Inherits System.Windows.Forms.Form

    Friend WithEvents smnuDisplayAPPROVE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUSERID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDisplayUPDATETIME As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFAX As System.Windows.Forms.Label
    Friend WithEvents lbldraft As System.Windows.Forms.Label
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtDRAFT As System.Windows.Forms.TextBox
    Friend WithEvents txtBM As System.Windows.Forms.TextBox
    Friend WithEvents lblMOBILE As System.Windows.Forms.Label
    Friend WithEvents lblTELEX As System.Windows.Forms.Label
    Friend WithEvents txtMOBILE As System.Windows.Forms.TextBox
    Friend WithEvents txtTELEX As System.Windows.Forms.TextBox
    Friend WithEvents LBLEMAIL As System.Windows.Forms.Label
    Friend WithEvents txtEMAIL As System.Windows.Forms.TextBox
    Friend WithEvents lblTell As System.Windows.Forms.Label
    Friend WithEvents txtTell As System.Windows.Forms.TextBox
    Friend WithEvents PRE_VESSEL_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRE_VESSEL_CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRE_VESSEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRE_VESSEL_VOYAGE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NATIONALITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CALL_SIGN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BUILD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLASS1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PUMP_CAPACITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SDWT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DRAFT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TELEX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MOBILE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOfTransaction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMAIL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

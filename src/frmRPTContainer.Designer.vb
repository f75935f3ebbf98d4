<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRPTContainer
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
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.lblFind = New System.Windows.Forms.Label
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colContainer_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCTN_SIZE_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colblib_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colvessel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVoyAge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(760, 24)
        Me.MenuStrip.Text = "MenuStrip"
        Me.MenuStrip.Name = "MenuStrip"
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
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(12, 33)
        Me.lblFind.Text = "Container No:"
        Me.lblFind.Name = "lblFind"
        Me.lblFind.TabIndex = 0
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(180, 30)
        Me.txtFind.Size = New System.Drawing.Size(470, 20)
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
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colContainer_No, Me.colCTN_SIZE_TYPE, Me.colblib_no, Me.colvessel, Me.colVoyAge, Me.colPOL, Me.colPOD})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(736, 410)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colContainer_No
        '
        Me.colContainer_No.DataPropertyName = "Container_No"
        Me.colContainer_No.HeaderText = "Container No"
        Me.colContainer_No.Name = "Container_No"
        '
        'colCTN_SIZE_TYPE
        '
        Me.colCTN_SIZE_TYPE.DataPropertyName = "CTN_SIZE_TYPE"
        Me.colCTN_SIZE_TYPE.HeaderText = "Size/Type"
        Me.colCTN_SIZE_TYPE.Name = "CTN_SIZE_TYPE"
        '
        'colblib_no
        '
        Me.colblib_no.DataPropertyName = "blib_no"
        Me.colblib_no.HeaderText = "Bill No"
        Me.colblib_no.Name = "blib_no"
        '
        'colvessel
        '
        Me.colvessel.DataPropertyName = "vessel"
        Me.colvessel.HeaderText = "Vessel"
        Me.colvessel.Name = "vessel"
        '
        'colVoyAge
        '
        Me.colVoyAge.DataPropertyName = "VoyAge"
        Me.colVoyAge.HeaderText = "Voyage"
        Me.colVoyAge.Name = "VoyAge"
        '
        'colPOL
        '
        Me.colPOL.DataPropertyName = "POL"
        Me.colPOL.HeaderText = "POL"
        Me.colPOL.Name = "POL"
        '
        'colPOD
        '
        Me.colPOD.DataPropertyName = "POD"
        Me.colPOD.HeaderText = "POD"
        Me.colPOD.Name = "POD"
        '
        'frmRPTContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.lblFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmRPTContainer"
        Me.Text = "Q. Container"
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colContainer_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCTN_SIZE_TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colblib_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colvessel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVoyAge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPOL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPOD As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

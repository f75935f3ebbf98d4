<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvanceSearch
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
        Me.colKind = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colmbl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colhbl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colshipper = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colconsignee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colpol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colpod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsailingdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coleta = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(900, 24)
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
        Me.lblFind.Text = "Ref / MBL / HBL / Shipper / Consignee:"
        Me.lblFind.Name = "lblFind"
        Me.lblFind.TabIndex = 0
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(180, 30)
        Me.txtFind.Size = New System.Drawing.Size(610, 20)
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
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colKind, Me.colref, Me.colmbl, Me.colhbl, Me.colshipper, Me.colconsignee, Me.colpol, Me.colpod, Me.colsailingdate, Me.coleta})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(876, 450)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colKind
        '
        Me.colKind.DataPropertyName = "Kind"
        Me.colKind.HeaderText = "File"
        Me.colKind.Name = "Kind"
        '
        'colref
        '
        Me.colref.DataPropertyName = "ref"
        Me.colref.HeaderText = "Ref"
        Me.colref.Name = "ref"
        '
        'colmbl
        '
        Me.colmbl.DataPropertyName = "mbl"
        Me.colmbl.HeaderText = "MBL"
        Me.colmbl.Name = "mbl"
        '
        'colhbl
        '
        Me.colhbl.DataPropertyName = "hbl"
        Me.colhbl.HeaderText = "HBL"
        Me.colhbl.Name = "hbl"
        '
        'colshipper
        '
        Me.colshipper.DataPropertyName = "shipper"
        Me.colshipper.HeaderText = "Shipper"
        Me.colshipper.Name = "shipper"
        '
        'colconsignee
        '
        Me.colconsignee.DataPropertyName = "consignee"
        Me.colconsignee.HeaderText = "Consignee"
        Me.colconsignee.Name = "consignee"
        '
        'colpol
        '
        Me.colpol.DataPropertyName = "pol"
        Me.colpol.HeaderText = "POL"
        Me.colpol.Name = "pol"
        '
        'colpod
        '
        Me.colpod.DataPropertyName = "pod"
        Me.colpod.HeaderText = "POD"
        Me.colpod.Name = "pod"
        '
        'colsailingdate
        '
        Me.colsailingdate.DataPropertyName = "sailingdate"
        Me.colsailingdate.HeaderText = "ETD"
        Me.colsailingdate.Name = "sailingdate"
        '
        'coleta
        '
        Me.coleta.DataPropertyName = "eta"
        Me.coleta.HeaderText = "ETA"
        Me.coleta.Name = "eta"
        '
        'frmAdvanceSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.lblFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmAdvanceSearch"
        Me.Text = "More Advance Search"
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
    Friend WithEvents colKind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmbl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colhbl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colshipper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colconsignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsailingdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coleta As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

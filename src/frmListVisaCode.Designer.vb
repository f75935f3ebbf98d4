<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListVisaCode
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
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colma = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.lblMa = New System.Windows.Forms.Label
        Me.txtMa = New System.Windows.Forms.TextBox
        Me.lblTen = New System.Windows.Forms.Label
        Me.txtTen = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.fraUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(700, 24)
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
        Me.txtFind.Size = New System.Drawing.Size(430, 20)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.TabIndex = 1
        '
        'cmdFind
        '
        Me.cmdFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFind.Location = New System.Drawing.Point(607, 28)
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.TabIndex = 2
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colId, Me.colma, Me.colTen})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(676, 316)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colId
        '
        Me.colId.HeaderText = "Id"
        Me.colId.Visible = False
        '
        'colma
        '
        Me.colma.DataPropertyName = "ma"
        Me.colma.HeaderText = "Mã"
        Me.colma.Name = "ma"
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.lblMa)
        Me.fraUpdate.Controls.Add(Me.txtMa)
        Me.fraUpdate.Controls.Add(Me.lblTen)
        Me.fraUpdate.Controls.Add(Me.txtTen)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(12, 380)
        Me.fraUpdate.Size = New System.Drawing.Size(676, 92)
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.TabIndex = 4
        '
        'lblMa
        '
        Me.lblMa.AutoSize = True
        Me.lblMa.Location = New System.Drawing.Point(10, 24)
        Me.lblMa.Text = "Mã"
        Me.lblMa.Name = "lblMa"
        Me.lblMa.TabIndex = 5
        '
        'txtMa
        '
        Me.txtMa.Location = New System.Drawing.Point(120, 20)
        Me.txtMa.Size = New System.Drawing.Size(203, 20)
        Me.txtMa.Name = "txtMa"
        Me.txtMa.TabIndex = 6
        '
        'lblTen
        '
        Me.lblTen.AutoSize = True
        Me.lblTen.Location = New System.Drawing.Point(348, 24)
        Me.lblTen.Name = "lblTen"
        Me.lblTen.TabIndex = 7
        '
        'txtTen
        '
        Me.txtTen.Location = New System.Drawing.Point(458, 20)
        Me.txtTen.Size = New System.Drawing.Size(203, 20)
        Me.txtTen.Name = "txtTen"
        Me.txtTen.TabIndex = 8
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(496, 60)
        Me.cmdOK.Size = New System.Drawing.Size(80, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 9
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(584, 60)
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 10
        '
        'frmListVisaCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 480)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmListVisaCode"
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
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblMa As System.Windows.Forms.Label
    Friend WithEvents txtMa As System.Windows.Forms.TextBox
    Friend WithEvents lblTen As System.Windows.Forms.Label
    Friend WithEvents txtTen As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

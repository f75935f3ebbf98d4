<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChargeDetailsIn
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChargeDetailsIn))
        Me.cboCharge = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdexcel = New System.Windows.Forms.Button
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.dtpToETD = New System.Windows.Forms.DateTimePicker
        Me.dtpFromETD = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dgData = New System.Windows.Forms.DataGridView
        Me.Stt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtiendebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthuedebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tongtiendebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtiencredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthuecredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tongtiencredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboCharge
        '
        Me.cboCharge.FormattingEnabled = True
        Me.cboCharge.Location = New System.Drawing.Point(98, 21)
        Me.cboCharge.Name = "cboCharge"
        Me.cboCharge.Size = New System.Drawing.Size(158, 21)
        Me.cboCharge.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(37, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Charges :"
        '
        'cmdexcel
        '
        Me.cmdexcel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdexcel.Location = New System.Drawing.Point(520, 56)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(75, 23)
        Me.cmdexcel.TabIndex = 116
        Me.cmdexcel.Text = "&Export xls."
        Me.cmdexcel.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VewToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 26)
        '
        'VewToolStripMenuItem
        '
        Me.VewToolStripMenuItem.Name = "VewToolStripMenuItem"
        Me.VewToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.VewToolStripMenuItem.Text = "View Details"
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(439, 56)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 114
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOk.Location = New System.Drawing.Point(358, 56)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 113
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'dtpToETD
        '
        Me.dtpToETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToETD.Location = New System.Drawing.Point(473, 21)
        Me.dtpToETD.Name = "dtpToETD"
        Me.dtpToETD.Size = New System.Drawing.Size(122, 24)
        Me.dtpToETD.TabIndex = 112
        '
        'dtpFromETD
        '
        Me.dtpFromETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromETD.Location = New System.Drawing.Point(332, 21)
        Me.dtpFromETD.Name = "dtpFromETD"
        Me.dtpFromETD.Size = New System.Drawing.Size(129, 24)
        Me.dtpFromETD.TabIndex = 111
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(268, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "From(ETA) :"
        '
        'dgData
        '
        Me.dgData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Stt, Me.ref, Me.MBL, Me.Charge, Me.thanhtiendebit, Me.tienthuedebit, Me.tongtiendebit, Me.thanhtiencredit, Me.tienthuecredit, Me.tongtiencredit})
        Me.dgData.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgData.Location = New System.Drawing.Point(12, 85)
        Me.dgData.Name = "dgData"
        Me.dgData.Size = New System.Drawing.Size(1004, 435)
        Me.dgData.TabIndex = 125
        '
        'Stt
        '
        Me.Stt.HeaderText = "No."
        Me.Stt.Name = "Stt"
        '
        'ref
        '
        Me.ref.HeaderText = "Ref"
        Me.ref.Name = "ref"
        '
        'MBL
        '
        Me.MBL.HeaderText = "HBL"
        Me.MBL.Name = "MBL"
        '
        'Charge
        '
        Me.Charge.HeaderText = "Charge"
        Me.Charge.Name = "Charge"
        '
        'thanhtiendebit
        '
        Me.thanhtiendebit.HeaderText = "Thành tiền (Debit)"
        Me.thanhtiendebit.Name = "thanhtiendebit"
        '
        'tienthuedebit
        '
        Me.tienthuedebit.HeaderText = "Tiền thuế (Debit)"
        Me.tienthuedebit.Name = "tienthuedebit"
        '
        'tongtiendebit
        '
        Me.tongtiendebit.HeaderText = "Tổng tiền (Debit)"
        Me.tongtiendebit.Name = "tongtiendebit"
        '
        'thanhtiencredit
        '
        Me.thanhtiencredit.HeaderText = "Thành tiền (Credit)"
        Me.thanhtiencredit.Name = "thanhtiencredit"
        '
        'tienthuecredit
        '
        Me.tienthuecredit.HeaderText = "Tiền thuế (Credit)"
        Me.tienthuecredit.Name = "tienthuecredit"
        '
        'tongtiencredit
        '
        Me.tongtiencredit.HeaderText = "Tổng tiền (Credit)"
        Me.tongtiencredit.Name = "tongtiencredit"
        '
        'frmChargeDetailsIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 532)
        Me.Controls.Add(Me.dgData)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.dtpToETD)
        Me.Controls.Add(Me.dtpFromETD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboCharge)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChargeDetailsIn"
        Me.Text = "Charge Details In"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboCharge As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents dtpToETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgData As System.Windows.Forms.DataGridView
    Friend WithEvents Stt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thanhtiendebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienthuedebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tongtiendebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thanhtiencredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienthuecredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tongtiencredit As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChargeDetailsOut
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChargeDetailsOut))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdexcel = New System.Windows.Forms.Button
        Me.dgData = New System.Windows.Forms.DataGridView
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.dtpToETD = New System.Windows.Forms.DateTimePicker
        Me.dtpFromETD = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCharge = New System.Windows.Forms.ComboBox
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
        'cmdexcel
        '
        Me.cmdexcel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdexcel.Location = New System.Drawing.Point(524, 44)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(75, 23)
        Me.cmdexcel.TabIndex = 125
        Me.cmdexcel.Text = "&Export xls."
        Me.cmdexcel.UseVisualStyleBackColor = True
        '
        'dgData
        '
        Me.dgData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Stt, Me.ref, Me.MBL, Me.Charge, Me.thanhtiendebit, Me.tienthuedebit, Me.tongtiendebit, Me.thanhtiencredit, Me.tienthuecredit, Me.tongtiencredit})
        Me.dgData.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgData.Location = New System.Drawing.Point(12, 84)
        Me.dgData.Name = "dgData"
        Me.dgData.Size = New System.Drawing.Size(986, 390)
        Me.dgData.TabIndex = 124
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(443, 44)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 123
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOk.Location = New System.Drawing.Point(362, 44)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 122
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'dtpToETD
        '
        Me.dtpToETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToETD.Location = New System.Drawing.Point(477, 9)
        Me.dtpToETD.Name = "dtpToETD"
        Me.dtpToETD.Size = New System.Drawing.Size(122, 24)
        Me.dtpToETD.TabIndex = 121
        '
        'dtpFromETD
        '
        Me.dtpFromETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromETD.Location = New System.Drawing.Point(336, 9)
        Me.dtpFromETD.Name = "dtpFromETD"
        Me.dtpFromETD.Size = New System.Drawing.Size(129, 24)
        Me.dtpFromETD.TabIndex = 120
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(272, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "From(ETA) :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(41, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Charges :"
        '
        'cboCharge
        '
        Me.cboCharge.FormattingEnabled = True
        Me.cboCharge.Location = New System.Drawing.Point(102, 9)
        Me.cboCharge.Name = "cboCharge"
        Me.cboCharge.Size = New System.Drawing.Size(158, 21)
        Me.cboCharge.TabIndex = 117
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
        Me.MBL.HeaderText = "MBL"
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
        'frmChargeDetailsOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 486)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.dgData)
        Me.Controls.Add(Me.cboCharge)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.dtpToETD)
        Me.Controls.Add(Me.dtpFromETD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChargeDetailsOut"
        Me.Text = "Charge Details Out"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents dgData As System.Windows.Forms.DataGridView
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents dtpToETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCharge As System.Windows.Forms.ComboBox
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

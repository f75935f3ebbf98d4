<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCongnoPhieuthu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCongnoPhieuthu))
        Me.dgData = New System.Windows.Forms.DataGridView
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpFromETD = New System.Windows.Forms.DateTimePicker
        Me.dtpToETD = New System.Windows.Forms.DateTimePicker
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdexcel = New System.Windows.Forms.Button
        Me.txthbl = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.invoiceno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateInvoice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotienphaithu = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgData
        '
        Me.dgData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.no, Me.HBL, Me.ref, Me.debit, Me.invoiceno, Me.DateInvoice, Me.sotien, Me.sotienphaithu})
        Me.dgData.Location = New System.Drawing.Point(12, 107)
        Me.dgData.Name = "dgData"
        Me.dgData.Size = New System.Drawing.Size(1118, 431)
        Me.dgData.TabIndex = 131
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdOk)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.dtpFromETD)
        Me.GroupBox3.Controls.Add(Me.dtpToETD)
        Me.GroupBox3.Controls.Add(Me.cmdCancel)
        Me.GroupBox3.Controls.Add(Me.cmdexcel)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(525, 92)
        Me.GroupBox3.TabIndex = 130
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "from...to..."
        '
        'cmdOk
        '
        Me.cmdOk.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOk.Location = New System.Drawing.Point(259, 57)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 117
        Me.cmdOk.Text = "&Ok (from..to)"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(282, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "To :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(18, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "From(ETD) :"
        '
        'dtpFromETD
        '
        Me.dtpFromETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromETD.Location = New System.Drawing.Point(88, 27)
        Me.dtpFromETD.Name = "dtpFromETD"
        Me.dtpFromETD.Size = New System.Drawing.Size(188, 24)
        Me.dtpFromETD.TabIndex = 115
        '
        'dtpToETD
        '
        Me.dtpToETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToETD.Location = New System.Drawing.Point(310, 27)
        Me.dtpToETD.Name = "dtpToETD"
        Me.dtpToETD.Size = New System.Drawing.Size(187, 24)
        Me.dtpToETD.TabIndex = 116
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(340, 57)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 118
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdexcel
        '
        Me.cmdexcel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdexcel.Location = New System.Drawing.Point(421, 57)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(75, 23)
        Me.cmdexcel.TabIndex = 120
        Me.cmdexcel.Text = "&Export xls."
        Me.cmdexcel.UseVisualStyleBackColor = True
        '
        'txthbl
        '
        Me.txthbl.Location = New System.Drawing.Point(638, 22)
        Me.txthbl.Name = "txthbl"
        Me.txthbl.Size = New System.Drawing.Size(195, 20)
        Me.txthbl.TabIndex = 132
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(577, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "HBL/Ref :"
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(745, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 134
        Me.Button1.Text = "&Ok (HBL/Ref)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'no
        '
        Me.no.HeaderText = "No."
        Me.no.Name = "no"
        '
        'HBL
        '
        Me.HBL.HeaderText = "Số vận đơn"
        Me.HBL.Name = "HBL"
        '
        'ref
        '
        Me.ref.HeaderText = "Ref No."
        Me.ref.Name = "ref"
        '
        'debit
        '
        Me.debit.HeaderText = "Số tiền"
        Me.debit.Name = "debit"
        '
        'invoiceno
        '
        Me.invoiceno.HeaderText = "Số phiếu thu"
        Me.invoiceno.Name = "invoiceno"
        '
        'DateInvoice
        '
        Me.DateInvoice.HeaderText = "Ngày thanh toán"
        Me.DateInvoice.Name = "DateInvoice"
        '
        'sotien
        '
        Me.sotien.HeaderText = "Số tiền thanh toán"
        Me.sotien.Name = "sotien"
        '
        'sotienphaithu
        '
        Me.sotienphaithu.HeaderText = "Số tiền phải thu"
        Me.sotienphaithu.Name = "sotienphaithu"
        '
        'frmCongnoPhieuthu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1142, 550)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txthbl)
        Me.Controls.Add(Me.dgData)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCongnoPhieuthu"
        Me.Text = "Công nợ phải thu"
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgData As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFromETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToETD As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents txthbl As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents invoiceno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateInvoice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotienphaithu As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

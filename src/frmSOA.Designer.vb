<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSOA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSOA))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkfromTo = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.chkL = New System.Windows.Forms.CheckBox
        Me.chkO = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbobranch = New System.Windows.Forms.ComboBox
        Me.chkI = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboagencyname = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.dgdView = New System.Windows.Forms.DataGridView
        Me.txtcurrent = New System.Windows.Forms.TextBox
        Me.txt30 = New System.Windows.Forms.TextBox
        Me.txt60 = New System.Windows.Forms.TextBox
        Me.txt90Over = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.soaId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customerid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sochungtu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CUR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Amountdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.amountCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thuho = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chiho = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkfromTo)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.chkL)
        Me.GroupBox2.Controls.Add(Me.chkO)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cbobranch)
        Me.GroupBox2.Controls.Add(Me.chkI)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.dtpto)
        Me.GroupBox2.Controls.Add(Me.dtpFrom)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.cboagencyname)
        Me.GroupBox2.Controls.Add(Me.cmdCancel)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(736, 98)
        Me.GroupBox2.TabIndex = 331
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Khách hàng"
        '
        'chkfromTo
        '
        Me.chkfromTo.AutoSize = True
        Me.chkfromTo.Location = New System.Drawing.Point(256, 67)
        Me.chkfromTo.Name = "chkfromTo"
        Me.chkfromTo.Size = New System.Drawing.Size(67, 17)
        Me.chkfromTo.TabIndex = 327
        Me.chkfromTo.Text = "From.. to"
        Me.chkfromTo.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(484, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 326
        Me.Button1.Text = "&Print"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkL
        '
        Me.chkL.AutoSize = True
        Me.chkL.Location = New System.Drawing.Point(174, 67)
        Me.chkL.Name = "chkL"
        Me.chkL.Size = New System.Drawing.Size(67, 17)
        Me.chkL.TabIndex = 325
        Me.chkL.Text = "Logistics"
        Me.chkL.UseVisualStyleBackColor = True
        '
        'chkO
        '
        Me.chkO.AutoSize = True
        Me.chkO.Location = New System.Drawing.Point(91, 67)
        Me.chkO.Name = "chkO"
        Me.chkO.Size = New System.Drawing.Size(73, 17)
        Me.chkO.TabIndex = 324
        Me.chkO.Text = "Outbound"
        Me.chkO.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(603, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 323
        Me.Label13.Text = "Location :"
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Items.AddRange(New Object() {"ALL", "HCM", "HPH"})
        Me.cbobranch.Location = New System.Drawing.Point(661, 14)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(65, 21)
        Me.cbobranch.TabIndex = 322
        Me.cbobranch.Text = "ALL"
        '
        'chkI
        '
        Me.chkI.AutoSize = True
        Me.chkI.Location = New System.Drawing.Point(10, 67)
        Me.chkI.Name = "chkI"
        Me.chkI.Size = New System.Drawing.Size(65, 17)
        Me.chkI.TabIndex = 303
        Me.chkI.Text = "Inbound"
        Me.chkI.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(472, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 300
        Me.Label9.Text = "To :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(395, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 13)
        Me.Label8.TabIndex = 299
        Me.Label8.Text = "From (Invoice date):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpto
        '
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpto.Location = New System.Drawing.Point(500, 38)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(95, 20)
        Me.dtpto.TabIndex = 298
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(500, 13)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(95, 20)
        Me.dtpFrom.TabIndex = 297
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(646, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 120
        Me.Button2.Text = "&Ok"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(6, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 13)
        Me.Label17.TabIndex = 296
        Me.Label17.Text = "A./C./Carrier name :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboagencyname
        '
        Me.cboagencyname.BackColor = System.Drawing.SystemColors.HighlightText
        Me.cboagencyname.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboagencyname.FormattingEnabled = True
        Me.cboagencyname.Location = New System.Drawing.Point(6, 36)
        Me.cboagencyname.Name = "cboagencyname"
        Me.cboagencyname.Size = New System.Drawing.Size(362, 26)
        Me.cboagencyname.TabIndex = 295
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(565, 63)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 122
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'dgdView
        '
        Me.dgdView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.soaId, Me.customerid, Me.company, Me.ngay, Me.sochungtu, Me.MBL, Me.CUR, Me.Amountdebit, Me.amountCredit, Me.thuho, Me.chiho, Me.Total, Me.Balance})
        Me.dgdView.Location = New System.Drawing.Point(12, 166)
        Me.dgdView.Name = "dgdView"
        Me.dgdView.Size = New System.Drawing.Size(845, 314)
        Me.dgdView.TabIndex = 352
        '
        'txtcurrent
        '
        Me.txtcurrent.Location = New System.Drawing.Point(376, 140)
        Me.txtcurrent.Name = "txtcurrent"
        Me.txtcurrent.Size = New System.Drawing.Size(100, 20)
        Me.txtcurrent.TabIndex = 353
        '
        'txt30
        '
        Me.txt30.Location = New System.Drawing.Point(14, 140)
        Me.txt30.Name = "txt30"
        Me.txt30.Size = New System.Drawing.Size(100, 20)
        Me.txt30.TabIndex = 354
        '
        'txt60
        '
        Me.txt60.Location = New System.Drawing.Point(135, 140)
        Me.txt60.Name = "txt60"
        Me.txt60.Size = New System.Drawing.Size(100, 20)
        Me.txt60.TabIndex = 355
        '
        'txt90Over
        '
        Me.txt90Over.Location = New System.Drawing.Point(259, 140)
        Me.txt90Over.Name = "txt90Over"
        Me.txt90Over.Size = New System.Drawing.Size(100, 20)
        Me.txt90Over.TabIndex = 356
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(376, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 357
        Me.Label1.Text = "Balance"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 358
        Me.Label2.Text = "30 Days"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(134, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 359
        Me.Label3.Text = "60 Days"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(258, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 360
        Me.Label4.Text = "90 Days && Over"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'soaId
        '
        Me.soaId.DataPropertyName = "soaid"
        Me.soaId.HeaderText = "soaid"
        Me.soaId.Name = "soaId"
        Me.soaId.Visible = False
        '
        'customerid
        '
        Me.customerid.HeaderText = "Customerid"
        Me.customerid.Name = "customerid"
        Me.customerid.Visible = False
        '
        'company
        '
        Me.company.HeaderText = "Company"
        Me.company.Name = "company"
        '
        'ngay
        '
        Me.ngay.HeaderText = "Date"
        Me.ngay.Name = "ngay"
        '
        'sochungtu
        '
        Me.sochungtu.HeaderText = "Invoice No."
        Me.sochungtu.Name = "sochungtu"
        '
        'MBL
        '
        Me.MBL.HeaderText = "MBL"
        Me.MBL.Name = "MBL"
        '
        'CUR
        '
        Me.CUR.HeaderText = "CUR"
        Me.CUR.Name = "CUR"
        '
        'Amountdebit
        '
        Me.Amountdebit.HeaderText = "Debit"
        Me.Amountdebit.Name = "Amountdebit"
        '
        'amountCredit
        '
        Me.amountCredit.HeaderText = "Credit"
        Me.amountCredit.Name = "amountCredit"
        '
        'thuho
        '
        Me.thuho.DataPropertyName = "thuho"
        Me.thuho.HeaderText = "On behaft (Debit)"
        Me.thuho.Name = "thuho"
        '
        'chiho
        '
        Me.chiho.HeaderText = "On behaft (Credit)"
        Me.chiho.Name = "chiho"
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        '
        'Balance
        '
        Me.Balance.HeaderText = "Balance"
        Me.Balance.Name = "Balance"
        '
        'frmSOA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 492)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt90Over)
        Me.Controls.Add(Me.txt60)
        Me.Controls.Add(Me.txt30)
        Me.Controls.Add(Me.txtcurrent)
        Me.Controls.Add(Me.dgdView)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSOA"
        Me.Text = "Statement Of Accounts"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents chkI As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboagencyname As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chkL As System.Windows.Forms.CheckBox
    Friend WithEvents chkO As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dgdView As System.Windows.Forms.DataGridView
    Friend WithEvents chkfromTo As System.Windows.Forms.CheckBox
    Friend WithEvents txtcurrent As System.Windows.Forms.TextBox
    Friend WithEvents txt30 As System.Windows.Forms.TextBox
    Friend WithEvents txt60 As System.Windows.Forms.TextBox
    Friend WithEvents txt90Over As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents soaId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customerid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sochungtu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amountdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thuho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chiho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Balance As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

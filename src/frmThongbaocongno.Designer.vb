<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThongbaocongno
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThongbaocongno))
        Me.dgdListCongno = New System.Windows.Forms.DataGridView
        Me.refno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mbl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.etd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Routing = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.items = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cur = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thanhtien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tienthue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tongtien = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hancongno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtref = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkCusThu = New System.Windows.Forms.CheckBox
        Me.cbocus = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtrefcredit = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtptocredit = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpFromcredit = New System.Windows.Forms.DateTimePicker
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.chkcustra = New System.Windows.Forms.CheckBox
        Me.cbocustra = New System.Windows.Forms.ComboBox
        Me.chkallHCN = New System.Windows.Forms.CheckBox
        CType(Me.dgdListCongno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgdListCongno
        '
        Me.dgdListCongno.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdListCongno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdListCongno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.refno, Me.mbl, Me.HBL, Me.eta, Me.etd, Me.Routing, Me.Company, Me.items, Me.Cur, Me.Quantity, Me.thanhtien, Me.tienthue, Me.tongtien, Me.hancongno})
        Me.dgdListCongno.Location = New System.Drawing.Point(12, 185)
        Me.dgdListCongno.Name = "dgdListCongno"
        Me.dgdListCongno.Size = New System.Drawing.Size(1027, 290)
        Me.dgdListCongno.TabIndex = 0
        '
        'refno
        '
        Me.refno.HeaderText = "Ref no."
        Me.refno.Name = "refno"
        '
        'mbl
        '
        Me.mbl.HeaderText = "MBL"
        Me.mbl.Name = "mbl"
        '
        'HBL
        '
        Me.HBL.HeaderText = "HBL"
        Me.HBL.Name = "HBL"
        '
        'eta
        '
        Me.eta.HeaderText = "ETA"
        Me.eta.Name = "eta"
        '
        'etd
        '
        Me.etd.HeaderText = "ETD"
        Me.etd.Name = "etd"
        '
        'Routing
        '
        Me.Routing.HeaderText = "Routing"
        Me.Routing.Name = "Routing"
        '
        'Company
        '
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        '
        'items
        '
        Me.items.HeaderText = "Items"
        Me.items.Name = "items"
        '
        'Cur
        '
        Me.Cur.HeaderText = "Cur."
        Me.Cur.Name = "Cur"
        '
        'Quantity
        '
        Me.Quantity.HeaderText = "Quantity"
        Me.Quantity.Name = "Quantity"
        '
        'thanhtien
        '
        Me.thanhtien.HeaderText = "Thành tiền"
        Me.thanhtien.Name = "thanhtien"
        '
        'tienthue
        '
        Me.tienthue.HeaderText = "Thuế"
        Me.tienthue.Name = "tienthue"
        '
        'tongtien
        '
        Me.tongtien.HeaderText = "Tổng tiền"
        Me.tongtien.Name = "tongtien"
        '
        'hancongno
        '
        Me.hancongno.HeaderText = "Hạn công nợ"
        Me.hancongno.Name = "hancongno"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(315, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Outbound"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(359, 155)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 23)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(440, 155)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Export..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(396, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Inbound"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(327, 155)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(10, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Logistics"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'txtref
        '
        Me.txtref.Location = New System.Drawing.Point(70, 53)
        Me.txtref.Name = "txtref"
        Me.txtref.Size = New System.Drawing.Size(227, 20)
        Me.txtref.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Ref No. :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "All :"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(396, 50)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "Inbound"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(315, 50)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "Outbound"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(174, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 304
        Me.Label9.Text = "To :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(32, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 303
        Me.Label8.Text = "From :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpto
        '
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpto.Location = New System.Drawing.Point(202, 86)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(95, 20)
        Me.dtpto.TabIndex = 302
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(70, 86)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(95, 20)
        Me.dtpFrom.TabIndex = 301
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(396, 83)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 306
        Me.Button7.Text = "Inbound"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(315, 83)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 305
        Me.Button8.Text = "Outbound"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkCusThu)
        Me.GroupBox1.Controls.Add(Me.cbocus)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtref)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpto)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpFrom)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(503, 137)
        Me.GroupBox1.TabIndex = 307
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Phải thu / Debit"
        '
        'chkCusThu
        '
        Me.chkCusThu.AutoSize = True
        Me.chkCusThu.Location = New System.Drawing.Point(49, 28)
        Me.chkCusThu.Name = "chkCusThu"
        Me.chkCusThu.Size = New System.Drawing.Size(15, 14)
        Me.chkCusThu.TabIndex = 400
        Me.chkCusThu.UseVisualStyleBackColor = True
        '
        'cbocus
        '
        Me.cbocus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocus.BackColor = System.Drawing.Color.White
        Me.cbocus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocus.FormattingEnabled = True
        Me.cbocus.Location = New System.Drawing.Point(70, 24)
        Me.cbocus.Name = "cbocus"
        Me.cbocus.Size = New System.Drawing.Size(227, 23)
        Me.cbocus.TabIndex = 399
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkcustra)
        Me.GroupBox2.Controls.Add(Me.cbocustra)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtrefcredit)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.dtptocredit)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtpFromcredit)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Location = New System.Drawing.Point(521, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(503, 137)
        Me.GroupBox2.TabIndex = 309
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Phải trả / Credit"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(396, 83)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 306
        Me.Button9.Text = "Inbound"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(315, 24)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "Outbound"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(315, 83)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 305
        Me.Button11.Text = "Outbound"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(396, 24)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = "Inbound"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(174, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 304
        Me.Label3.Text = "To :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtrefcredit
        '
        Me.txtrefcredit.Location = New System.Drawing.Point(70, 53)
        Me.txtrefcredit.Name = "txtrefcredit"
        Me.txtrefcredit.Size = New System.Drawing.Size(227, 20)
        Me.txtrefcredit.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(32, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 303
        Me.Label4.Text = "From :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Ref No. :"
        '
        'dtptocredit
        '
        Me.dtptocredit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtptocredit.Location = New System.Drawing.Point(202, 86)
        Me.dtptocredit.Name = "dtptocredit"
        Me.dtptocredit.Size = New System.Drawing.Size(95, 20)
        Me.dtptocredit.TabIndex = 302
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "All :"
        '
        'dtpFromcredit
        '
        Me.dtpFromcredit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromcredit.Location = New System.Drawing.Point(70, 86)
        Me.dtpFromcredit.Name = "dtpFromcredit"
        Me.dtpFromcredit.Size = New System.Drawing.Size(95, 20)
        Me.dtpFromcredit.TabIndex = 301
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(315, 50)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 9
        Me.Button13.Text = "Outbound"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(396, 50)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 10
        Me.Button14.Text = "Inbound"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'chkcustra
        '
        Me.chkcustra.AutoSize = True
        Me.chkcustra.Location = New System.Drawing.Point(49, 28)
        Me.chkcustra.Name = "chkcustra"
        Me.chkcustra.Size = New System.Drawing.Size(15, 14)
        Me.chkcustra.TabIndex = 402
        Me.chkcustra.UseVisualStyleBackColor = True
        '
        'cbocustra
        '
        Me.cbocustra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbocustra.BackColor = System.Drawing.Color.White
        Me.cbocustra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocustra.FormattingEnabled = True
        Me.cbocustra.Location = New System.Drawing.Point(70, 24)
        Me.cbocustra.Name = "cbocustra"
        Me.cbocustra.Size = New System.Drawing.Size(227, 23)
        Me.cbocustra.TabIndex = 401
        '
        'chkallHCN
        '
        Me.chkallHCN.AutoSize = True
        Me.chkallHCN.Location = New System.Drawing.Point(12, 155)
        Me.chkallHCN.Name = "chkallHCN"
        Me.chkallHCN.Size = New System.Drawing.Size(144, 17)
        Me.chkallHCN.TabIndex = 401
        Me.chkallHCN.Text = "Không theo hạn công nợ"
        Me.chkallHCN.UseVisualStyleBackColor = True
        '
        'frmThongbaocongno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1051, 487)
        Me.Controls.Add(Me.chkallHCN)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dgdListCongno)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmThongbaocongno"
        Me.Text = "Thông báo công nợ Out/In"
        CType(Me.dgdListCongno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgdListCongno As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtref As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtrefcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtptocredit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpFromcredit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents refno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mbl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents etd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Routing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents items As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cur As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thanhtien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tienthue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tongtien As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hancongno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkCusThu As System.Windows.Forms.CheckBox
    Friend WithEvents cbocus As System.Windows.Forms.ComboBox
    Friend WithEvents chkcustra As System.Windows.Forms.CheckBox
    Friend WithEvents cbocustra As System.Windows.Forms.ComboBox
    Friend WithEvents chkallHCN As System.Windows.Forms.CheckBox
End Class

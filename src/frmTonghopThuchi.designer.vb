<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTonghopThuchi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTonghopThuchi))
        Me.chkFromTo = New System.Windows.Forms.CheckBox
        Me.cmdBaocao = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpto = New System.Windows.Forms.DateTimePicker
        Me.dgdStatement = New System.Windows.Forms.DataGridView
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.cboBank = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtsodu = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txttongthu = New System.Windows.Forms.TextBox
        Me.txttongchi = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtducuoi = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.cbocus = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkcus = New System.Windows.Forms.CheckBox
        Me.MONTH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.customer_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REFNUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MBL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RECEIPTNUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotkno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sotkco = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INVOICENUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DATEOFISSUERECEIPT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DATEOFPAYMENT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DECRIPTION = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMOUNTTHU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AMOUNTCHI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.REMARK = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFromTo
        '
        Me.chkFromTo.AutoSize = True
        Me.chkFromTo.Location = New System.Drawing.Point(78, 40)
        Me.chkFromTo.Name = "chkFromTo"
        Me.chkFromTo.Size = New System.Drawing.Size(89, 17)
        Me.chkFromTo.TabIndex = 318
        Me.chkFromTo.Text = " (From...To...)"
        Me.chkFromTo.UseVisualStyleBackColor = True
        '
        'cmdBaocao
        '
        Me.cmdBaocao.Location = New System.Drawing.Point(512, 14)
        Me.cmdBaocao.Name = "cmdBaocao"
        Me.cmdBaocao.Size = New System.Drawing.Size(75, 23)
        Me.cmdBaocao.TabIndex = 317
        Me.cmdBaocao.Text = "Excel.."
        Me.cmdBaocao.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(196, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 316
        Me.Label9.Text = "To :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(40, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 315
        Me.Label8.Text = "From :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(78, 17)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(95, 20)
        Me.dtpFrom.TabIndex = 313
        '
        'dtpto
        '
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpto.Location = New System.Drawing.Point(224, 17)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(95, 20)
        Me.dtpto.TabIndex = 314
        '
        'dgdStatement
        '
        Me.dgdStatement.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdStatement.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdStatement.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MONTH, Me.customer_id, Me.CODE, Me.Cus, Me.REFNUMBER, Me.HBL, Me.MBL, Me.RECEIPTNUMBER, Me.sotkno, Me.sotkco, Me.INVOICENUMBER, Me.DATEOFISSUERECEIPT, Me.DATEOFPAYMENT, Me.DECRIPTION, Me.AMOUNTTHU, Me.AMOUNTCHI, Me.REMARK})
        Me.dgdStatement.Location = New System.Drawing.Point(12, 151)
        Me.dgdStatement.Name = "dgdStatement"
        Me.dgdStatement.Size = New System.Drawing.Size(1014, 301)
        Me.dgdStatement.TabIndex = 310
        '
        'cmdOK
        '
        Me.cmdOK.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOK.Location = New System.Drawing.Point(510, 14)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 311
        Me.cmdOK.Text = "&Ok (Bill)"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(348, 14)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 312
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(429, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 319
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cboBank
        '
        Me.cboBank.BackColor = System.Drawing.Color.White
        Me.cboBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cboBank.FormattingEnabled = True
        Me.cboBank.Items.AddRange(New Object() {"VIETCOMBANK-VN", "VIETCOMBANK-USD", "TIENMAT-HCM", "TIENMAT-HP", "MARITIME-VN", "MARITIME-USD"})
        Me.cboBank.Location = New System.Drawing.Point(77, 63)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(361, 24)
        Me.cboBank.TabIndex = 320
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(35, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 321
        Me.Label3.Text = "Bank :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsodu
        '
        Me.txtsodu.Location = New System.Drawing.Point(295, 93)
        Me.txtsodu.Name = "txtsodu"
        Me.txtsodu.Size = New System.Drawing.Size(143, 20)
        Me.txtsodu.TabIndex = 322
        Me.txtsodu.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(225, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 323
        Me.Label1.Text = "Số dư đầu :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(79, 93)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(139, 20)
        Me.DateTimePicker1.TabIndex = 324
        Me.DateTimePicker1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(35, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 325
        Me.Label2.Text = "Ngày :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(516, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 327
        Me.Label4.Text = "Tổng thu :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttongthu
        '
        Me.txttongthu.Location = New System.Drawing.Point(574, 65)
        Me.txttongthu.Name = "txttongthu"
        Me.txttongthu.Size = New System.Drawing.Size(144, 20)
        Me.txttongthu.TabIndex = 326
        '
        'txttongchi
        '
        Me.txttongchi.Location = New System.Drawing.Point(575, 96)
        Me.txttongchi.Name = "txttongchi"
        Me.txttongchi.Size = New System.Drawing.Size(143, 20)
        Me.txttongchi.TabIndex = 326
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(517, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 327
        Me.Label5.Text = "Tổng chi :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(15, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 329
        Me.Label6.Text = "Số dư cuối :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'txtducuoi
        '
        Me.txtducuoi.Location = New System.Drawing.Point(85, 115)
        Me.txtducuoi.Name = "txtducuoi"
        Me.txtducuoi.Size = New System.Drawing.Size(143, 20)
        Me.txtducuoi.TabIndex = 328
        Me.txtducuoi.Visible = False
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(331, 113)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 23)
        Me.Button2.TabIndex = 330
        Me.Button2.Text = "Lưu số dư cuối"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(230, 115)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker2.TabIndex = 331
        Me.DateTimePicker2.Visible = False
        '
        'cbocus
        '
        Me.cbocus.BackColor = System.Drawing.Color.White
        Me.cbocus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbocus.FormattingEnabled = True
        Me.cbocus.Items.AddRange(New Object() {"VIETCOMBANK-VN", "VIETCOMBANK-USD", "TIENMAT-HCM", "TIENMAT-HP", "MARITIME-VN", "MARITIME-USD"})
        Me.cbocus.Location = New System.Drawing.Point(77, 93)
        Me.cbocus.Name = "cbocus"
        Me.cbocus.Size = New System.Drawing.Size(361, 24)
        Me.cbocus.TabIndex = 332
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(15, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 333
        Me.Label7.Text = "Customer :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkcus
        '
        Me.chkcus.AutoSize = True
        Me.chkcus.Location = New System.Drawing.Point(456, 96)
        Me.chkcus.Name = "chkcus"
        Me.chkcus.Size = New System.Drawing.Size(15, 14)
        Me.chkcus.TabIndex = 334
        Me.chkcus.UseVisualStyleBackColor = True
        '
        'MONTH
        '
        Me.MONTH.HeaderText = "MONTH"
        Me.MONTH.Name = "MONTH"
        '
        'customer_id
        '
        Me.customer_id.HeaderText = "Cus_id"
        Me.customer_id.Name = "customer_id"
        Me.customer_id.Visible = False
        '
        'CODE
        '
        Me.CODE.HeaderText = "CODE"
        Me.CODE.Name = "CODE"
        '
        'Cus
        '
        Me.Cus.HeaderText = "Customer"
        Me.Cus.Name = "Cus"
        '
        'REFNUMBER
        '
        Me.REFNUMBER.HeaderText = "REF NUMBER"
        Me.REFNUMBER.Name = "REFNUMBER"
        '
        'HBL
        '
        Me.HBL.HeaderText = "HBL/HAWB"
        Me.HBL.Name = "HBL"
        '
        'MBL
        '
        Me.MBL.HeaderText = "MBL/MAWB"
        Me.MBL.Name = "MBL"
        '
        'RECEIPTNUMBER
        '
        Me.RECEIPTNUMBER.HeaderText = "RECEIPT NUMBER"
        Me.RECEIPTNUMBER.Name = "RECEIPTNUMBER"
        '
        'sotkno
        '
        Me.sotkno.HeaderText = "TK No"
        Me.sotkno.Name = "sotkno"
        '
        'sotkco
        '
        Me.sotkco.HeaderText = "TK Co"
        Me.sotkco.Name = "sotkco"
        '
        'INVOICENUMBER
        '
        Me.INVOICENUMBER.HeaderText = "INVOICE NUMBER"
        Me.INVOICENUMBER.Name = "INVOICENUMBER"
        '
        'DATEOFISSUERECEIPT
        '
        Me.DATEOFISSUERECEIPT.HeaderText = "DATE OF ISSUE RECEIPT"
        Me.DATEOFISSUERECEIPT.Name = "DATEOFISSUERECEIPT"
        '
        'DATEOFPAYMENT
        '
        Me.DATEOFPAYMENT.HeaderText = "DATE OF PAYMENT"
        Me.DATEOFPAYMENT.Name = "DATEOFPAYMENT"
        '
        'DECRIPTION
        '
        Me.DECRIPTION.HeaderText = "DECRIPTION"
        Me.DECRIPTION.Name = "DECRIPTION"
        '
        'AMOUNTTHU
        '
        Me.AMOUNTTHU.HeaderText = "INCOME AMOUNT"
        Me.AMOUNTTHU.Name = "AMOUNTTHU"
        '
        'AMOUNTCHI
        '
        Me.AMOUNTCHI.HeaderText = "EXPENSE AMOUNT"
        Me.AMOUNTCHI.Name = "AMOUNTCHI"
        '
        'REMARK
        '
        Me.REMARK.HeaderText = "REMARK"
        Me.REMARK.Name = "REMARK"
        '
        'frmTonghopThuchi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1038, 464)
        Me.Controls.Add(Me.chkcus)
        Me.Controls.Add(Me.cbocus)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtducuoi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txttongchi)
        Me.Controls.Add(Me.txttongthu)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtsodu)
        Me.Controls.Add(Me.cboBank)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkFromTo)
        Me.Controls.Add(Me.cmdBaocao)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.dtpto)
        Me.Controls.Add(Me.dgdStatement)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTonghopThuchi"
        Me.Text = "Tổng hợp Thu chi"
        CType(Me.dgdStatement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkFromTo As System.Windows.Forms.CheckBox
    Friend WithEvents cmdBaocao As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgdStatement As System.Windows.Forms.DataGridView
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsodu As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttongthu As System.Windows.Forms.TextBox
    Friend WithEvents txttongchi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtducuoi As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbocus As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkcus As System.Windows.Forms.CheckBox
    Friend WithEvents MONTH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents customer_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REFNUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MBL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECEIPTNUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotkno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sotkco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INVOICENUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATEOFISSUERECEIPT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATEOFPAYMENT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DECRIPTION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMOUNTTHU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMOUNTCHI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REMARK As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewChitietCongtyDaThanhToanChoKhachhangVND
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgdPort = New System.Windows.Forms.DataGridView
        Me.handlinginboundID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.blib_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BLib_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.agencyname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Checkprint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.priceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.checkthanhtoan = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ngaythanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chungtuthanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Soptpc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.updatetime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(538, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Export .xls"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.dgdPort)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(648, 356)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.handlinginboundID, Me.blib_id, Me.BLib_No, Me.agencyname, Me.Charge_Code, Me.Checkprint, Me.priceDebit, Me.PriceCredit, Me.tax, Me.Remarks, Me.Currency, Me.checkthanhtoan, Me.ngaythanhtoan, Me.chungtuthanhtoan, Me.Soptpc, Me.editable, Me.continued, Me.approve, Me.userid, Me.updatetime})
        Me.dgdPort.Location = New System.Drawing.Point(6, 10)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(636, 340)
        Me.dgdPort.TabIndex = 41
        '
        'handlinginboundID
        '
        Me.handlinginboundID.DataPropertyName = "handlinginboundID"
        Me.handlinginboundID.HeaderText = "handlinginboundID"
        Me.handlinginboundID.Name = "handlinginboundID"
        Me.handlinginboundID.Visible = False
        '
        'blib_id
        '
        Me.blib_id.DataPropertyName = "blib_id"
        Me.blib_id.HeaderText = "blib_id"
        Me.blib_id.Name = "blib_id"
        Me.blib_id.Visible = False
        '
        'BLib_No
        '
        Me.BLib_No.DataPropertyName = "blib_no"
        Me.BLib_No.HeaderText = "Bill Inbound"
        Me.BLib_No.Name = "BLib_No"
        '
        'agencyname
        '
        Me.agencyname.DataPropertyName = "Agencyname"
        Me.agencyname.HeaderText = "Agency/Cus/Carrier name"
        Me.agencyname.Name = "agencyname"
        '
        'Charge_Code
        '
        Me.Charge_Code.DataPropertyName = "Charge_code"
        Me.Charge_Code.HeaderText = "Charge_Code"
        Me.Charge_Code.Name = "Charge_Code"
        '
        'Checkprint
        '
        Me.Checkprint.DataPropertyName = "checkprint"
        Me.Checkprint.HeaderText = "Check print"
        Me.Checkprint.Name = "Checkprint"
        Me.Checkprint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Checkprint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'priceDebit
        '
        Me.priceDebit.DataPropertyName = "priceDebit"
        Me.priceDebit.HeaderText = "Price (Debit)"
        Me.priceDebit.Name = "priceDebit"
        '
        'PriceCredit
        '
        Me.PriceCredit.DataPropertyName = "pricecredit"
        Me.PriceCredit.HeaderText = "Price (Credit)"
        Me.PriceCredit.Name = "PriceCredit"
        '
        'tax
        '
        Me.tax.DataPropertyName = "Tax"
        Me.tax.HeaderText = "Tax"
        Me.tax.Name = "tax"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'Currency
        '
        Me.Currency.DataPropertyName = "Currency"
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        '
        'checkthanhtoan
        '
        Me.checkthanhtoan.DataPropertyName = "thanhtoan"
        Me.checkthanhtoan.HeaderText = "Check (Payment)"
        Me.checkthanhtoan.Name = "checkthanhtoan"
        Me.checkthanhtoan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.checkthanhtoan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ngaythanhtoan
        '
        Me.ngaythanhtoan.DataPropertyName = "ngaythanhtoan"
        Me.ngaythanhtoan.HeaderText = "Date (Payment)"
        Me.ngaythanhtoan.Name = "ngaythanhtoan"
        '
        'chungtuthanhtoan
        '
        Me.chungtuthanhtoan.DataPropertyName = "chungtu"
        Me.chungtuthanhtoan.HeaderText = "Doc. (Payment)"
        Me.chungtuthanhtoan.Name = "chungtuthanhtoan"
        '
        'Soptpc
        '
        Me.Soptpc.DataPropertyName = "soptpc"
        Me.Soptpc.HeaderText = "Số PT/PC"
        Me.Soptpc.Name = "Soptpc"
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "editable"
        Me.editable.Name = "editable"
        Me.editable.Visible = False
        '
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "continued"
        Me.continued.Name = "continued"
        Me.continued.Visible = False
        '
        'approve
        '
        Me.approve.DataPropertyName = "approve"
        Me.approve.HeaderText = "approve"
        Me.approve.Name = "approve"
        Me.approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'userid
        '
        Me.userid.DataPropertyName = "userid"
        Me.userid.HeaderText = "userid"
        Me.userid.Name = "userid"
        '
        'updatetime
        '
        Me.updatetime.DataPropertyName = "updatetime"
        Me.updatetime.HeaderText = "updatetime"
        Me.updatetime.Name = "updatetime"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 16)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Xem chi tiết"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(619, 13)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(24, 13)
        Me.LinkLabel1.TabIndex = 51
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Exit"
        '
        'frmViewChitietCongtyDaThanhToanChoKhachhangVND
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 397)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Name = "frmViewChitietCongtyDaThanhToanChoKhachhangVND"
        Me.Text = "Hiển thị chi tiết"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgdPort As System.Windows.Forms.DataGridView
    Friend WithEvents handlinginboundID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blib_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BLib_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents agencyname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Checkprint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents priceDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkthanhtoan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ngaythanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chungtuthanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Soptpc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents updatetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class

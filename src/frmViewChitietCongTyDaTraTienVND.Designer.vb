<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewChitietCongTyDaTraTienVND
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.dgdPort = New System.Windows.Forms.DataGridView
        Me.handlingoutboundID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BL_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.agencyname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.priceDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PriceCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckThanhToan = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ngayThanhToan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChungtuThanhToan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SoPTPC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.userid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.updatetime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(18, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Xem chi tiết"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(746, 22)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(24, 13)
        Me.LinkLabel1.TabIndex = 47
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Exit"
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.handlingoutboundID, Me.bl_id, Me.BL_No, Me.agencyname, Me.Charge_Code, Me.priceDebit, Me.CheckPrint, Me.PriceCredit, Me.tax, Me.Remarks, Me.Currency, Me.continued, Me.CheckThanhToan, Me.ngayThanhToan, Me.ChungtuThanhToan, Me.SoPTPC, Me.editable, Me.approve, Me.userid, Me.updatetime})
        Me.dgdPort.Location = New System.Drawing.Point(12, 45)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(758, 271)
        Me.dgdPort.TabIndex = 46
        '
        'handlingoutboundID
        '
        Me.handlingoutboundID.DataPropertyName = "handlingoutboundID"
        Me.handlingoutboundID.HeaderText = "handlingoutboundID"
        Me.handlingoutboundID.Name = "handlingoutboundID"
        Me.handlingoutboundID.Visible = False
        '
        'bl_id
        '
        Me.bl_id.DataPropertyName = "bl_id"
        Me.bl_id.HeaderText = "bl_id"
        Me.bl_id.Name = "bl_id"
        Me.bl_id.Visible = False
        '
        'BL_No
        '
        Me.BL_No.DataPropertyName = "bl_no"
        Me.BL_No.HeaderText = "Bill Master"
        Me.BL_No.Name = "BL_No"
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
        'priceDebit
        '
        Me.priceDebit.DataPropertyName = "priceDebit"
        Me.priceDebit.HeaderText = "Price (Debit)"
        Me.priceDebit.Name = "priceDebit"
        '
        'CheckPrint
        '
        Me.CheckPrint.DataPropertyName = "checkPrint"
        Me.CheckPrint.HeaderText = "Check Print"
        Me.CheckPrint.Name = "CheckPrint"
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
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "continued"
        Me.continued.Name = "continued"
        Me.continued.Visible = False
        '
        'CheckThanhToan
        '
        Me.CheckThanhToan.DataPropertyName = "thanhtoan"
        Me.CheckThanhToan.HeaderText = "Check (Payment)"
        Me.CheckThanhToan.Name = "CheckThanhToan"
        '
        'ngayThanhToan
        '
        Me.ngayThanhToan.DataPropertyName = "ngaythanhtoan"
        Me.ngayThanhToan.HeaderText = "Date (Payment)"
        Me.ngayThanhToan.Name = "ngayThanhToan"
        Me.ngayThanhToan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ngayThanhToan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ChungtuThanhToan
        '
        Me.ChungtuThanhToan.DataPropertyName = "chungtu"
        Me.ChungtuThanhToan.HeaderText = "Doc. (Payment)"
        Me.ChungtuThanhToan.Name = "ChungtuThanhToan"
        Me.ChungtuThanhToan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChungtuThanhToan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SoPTPC
        '
        Me.SoPTPC.DataPropertyName = "Soptpc"
        Me.SoPTPC.HeaderText = "Số Phiếu T/C"
        Me.SoPTPC.Name = "SoPTPC"
        '
        'editable
        '
        Me.editable.DataPropertyName = "editable"
        Me.editable.HeaderText = "editable"
        Me.editable.Name = "editable"
        Me.editable.Visible = False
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
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(665, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 49
        Me.Button1.Text = "Export .xls"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmViewChitietCongTyDaTraTienVND
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 328)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmViewChitietCongTyDaTraTienVND"
        Me.Text = "Hiển thị chi tiết"
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents dgdPort As System.Windows.Forms.DataGridView
    Friend WithEvents handlingoutboundID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bl_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BL_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents agencyname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents priceDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckPrint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PriceCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckThanhToan As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ngayThanhToan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChungtuThanhToan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SoPTPC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents editable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents updatetime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class

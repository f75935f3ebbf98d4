<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputOutbound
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBillNumber = New System.Windows.Forms.Label
        Me.txtBillNumber = New System.Windows.Forms.TextBox
        Me.lblMasterBill = New System.Windows.Forms.Label
        Me.txtMasterBill = New System.Windows.Forms.TextBox
        Me.lblBookingNo = New System.Windows.Forms.Label
        Me.cboBookingNo = New System.Windows.Forms.ComboBox
        Me.lblShipper = New System.Windows.Forms.Label
        Me.txtShipper = New System.Windows.Forms.TextBox
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.txtConsignee = New System.Windows.Forms.TextBox
        Me.lbleta = New System.Windows.Forms.Label
        Me.txteta = New System.Windows.Forms.TextBox
        Me.lbletd = New System.Windows.Forms.Label
        Me.txtetd = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblBillNumber
        '
        Me.lblBillNumber.Location = New System.Drawing.Point(8, 11)
        Me.lblBillNumber.Name = "lblBillNumber"
        Me.lblBillNumber.Size = New System.Drawing.Size(100, 20)
        Me.lblBillNumber.Text = "Bill No. (HBL)"
        '
        'txtBillNumber
        '
        Me.txtBillNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNumber.Location = New System.Drawing.Point(112, 8)
        Me.txtBillNumber.Name = "txtBillNumber"
        Me.txtBillNumber.Size = New System.Drawing.Size(240, 20)
        Me.txtBillNumber.TabIndex = 0
        '
        'lblMasterBill
        '
        Me.lblMasterBill.Location = New System.Drawing.Point(8, 39)
        Me.lblMasterBill.Name = "lblMasterBill"
        Me.lblMasterBill.Size = New System.Drawing.Size(100, 20)
        Me.lblMasterBill.Text = "Master Bill (MBL)"
        '
        'txtMasterBill
        '
        Me.txtMasterBill.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMasterBill.Location = New System.Drawing.Point(112, 36)
        Me.txtMasterBill.Name = "txtMasterBill"
        Me.txtMasterBill.Size = New System.Drawing.Size(240, 20)
        Me.txtMasterBill.TabIndex = 1
        '
        'lblBookingNo
        '
        Me.lblBookingNo.Location = New System.Drawing.Point(8, 67)
        Me.lblBookingNo.Name = "lblBookingNo"
        Me.lblBookingNo.Size = New System.Drawing.Size(100, 20)
        Me.lblBookingNo.Text = "Booking No."
        '
        'cboBookingNo
        '
        Me.cboBookingNo.Location = New System.Drawing.Point(112, 64)
        Me.cboBookingNo.Name = "cboBookingNo"
        Me.cboBookingNo.Size = New System.Drawing.Size(240, 21)
        Me.cboBookingNo.TabIndex = 2
        '
        'lblShipper
        '
        Me.lblShipper.Location = New System.Drawing.Point(8, 95)
        Me.lblShipper.Name = "lblShipper"
        Me.lblShipper.Size = New System.Drawing.Size(100, 20)
        Me.lblShipper.Text = "Shipper"
        '
        'txtShipper
        '
        Me.txtShipper.Location = New System.Drawing.Point(112, 92)
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.Size = New System.Drawing.Size(240, 20)
        Me.txtShipper.TabIndex = 3
        '
        'lblConsignee
        '
        Me.lblConsignee.Location = New System.Drawing.Point(8, 123)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(100, 20)
        Me.lblConsignee.Text = "Consignee"
        '
        'txtConsignee
        '
        Me.txtConsignee.Location = New System.Drawing.Point(112, 120)
        Me.txtConsignee.Name = "txtConsignee"
        Me.txtConsignee.Size = New System.Drawing.Size(240, 20)
        Me.txtConsignee.TabIndex = 4
        '
        'lbleta
        '
        Me.lbleta.Location = New System.Drawing.Point(8, 151)
        Me.lbleta.Name = "lbleta"
        Me.lbleta.Size = New System.Drawing.Size(100, 20)
        Me.lbleta.Text = "ETA (dd-MMM-yyyy)"
        '
        'txteta
        '
        Me.txteta.Location = New System.Drawing.Point(112, 148)
        Me.txteta.Name = "txteta"
        Me.txteta.Size = New System.Drawing.Size(240, 20)
        Me.txteta.TabIndex = 5
        '
        'lbletd
        '
        Me.lbletd.Location = New System.Drawing.Point(8, 179)
        Me.lbletd.Name = "lbletd"
        Me.lbletd.Size = New System.Drawing.Size(100, 20)
        Me.lbletd.Text = "ETD (dd-MMM-yyyy)"
        '
        'txtetd
        '
        Me.txtetd.Location = New System.Drawing.Point(112, 176)
        Me.txtetd.Name = "txtetd"
        Me.txtetd.Size = New System.Drawing.Size(240, 20)
        Me.txtetd.TabIndex = 6
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(196, 208)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(277, 208)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmInputOutbound
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(360, 240)
        Me.Controls.Add(Me.lblBillNumber)
        Me.Controls.Add(Me.txtBillNumber)
        Me.Controls.Add(Me.lblMasterBill)
        Me.Controls.Add(Me.txtMasterBill)
        Me.Controls.Add(Me.lblBookingNo)
        Me.Controls.Add(Me.cboBookingNo)
        Me.Controls.Add(Me.lblShipper)
        Me.Controls.Add(Me.txtShipper)
        Me.Controls.Add(Me.lblConsignee)
        Me.Controls.Add(Me.txtConsignee)
        Me.Controls.Add(Me.lbleta)
        Me.Controls.Add(Me.txteta)
        Me.Controls.Add(Me.lbletd)
        Me.Controls.Add(Me.txtetd)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmInputOutbound"
        Me.Text = "Input Bill Number (Outbound)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBillNumber As System.Windows.Forms.Label
    Friend WithEvents txtBillNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblMasterBill As System.Windows.Forms.Label
    Friend WithEvents txtMasterBill As System.Windows.Forms.TextBox
    Friend WithEvents lblBookingNo As System.Windows.Forms.Label
    Friend WithEvents cboBookingNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblShipper As System.Windows.Forms.Label
    Friend WithEvents txtShipper As System.Windows.Forms.TextBox
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents txtConsignee As System.Windows.Forms.TextBox
    Friend WithEvents lbleta As System.Windows.Forms.Label
    Friend WithEvents txteta As System.Windows.Forms.TextBox
    Friend WithEvents lbletd As System.Windows.Forms.Label
    Friend WithEvents txtetd As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

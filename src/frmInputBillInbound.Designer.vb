<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputBillInbound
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
        Me.lblMBL = New System.Windows.Forms.Label
        Me.txtMBL = New System.Windows.Forms.TextBox
        Me.lbleta = New System.Windows.Forms.Label
        Me.txteta = New System.Windows.Forms.TextBox
        Me.lbletd = New System.Windows.Forms.Label
        Me.txtetd = New System.Windows.Forms.TextBox
        Me.chkfcl = New System.Windows.Forms.CheckBox
        Me.chklcl = New System.Windows.Forms.CheckBox
        Me.chkconsol = New System.Windows.Forms.CheckBox
        Me.chkair = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblBillNumber
        '
        Me.lblBillNumber.Location = New System.Drawing.Point(12, 15)
        Me.lblBillNumber.Name = "lblBillNumber"
        Me.lblBillNumber.Size = New System.Drawing.Size(110, 20)
        Me.lblBillNumber.Text = "HBL :"
        '
        'txtBillNumber
        '
        Me.txtBillNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNumber.Location = New System.Drawing.Point(128, 12)
        Me.txtBillNumber.Name = "txtBillNumber"
        Me.txtBillNumber.Size = New System.Drawing.Size(260, 20)
        Me.txtBillNumber.TabIndex = 0
        '
        'lblMBL
        '
        Me.lblMBL.Location = New System.Drawing.Point(12, 41)
        Me.lblMBL.Name = "lblMBL"
        Me.lblMBL.Size = New System.Drawing.Size(110, 20)
        Me.lblMBL.Text = "MBL :"
        '
        'txtMBL
        '
        Me.txtMBL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMBL.Location = New System.Drawing.Point(128, 38)
        Me.txtMBL.Name = "txtMBL"
        Me.txtMBL.Size = New System.Drawing.Size(260, 20)
        Me.txtMBL.TabIndex = 1
        '
        'lbleta
        '
        Me.lbleta.Location = New System.Drawing.Point(12, 67)
        Me.lbleta.Name = "lbleta"
        Me.lbleta.Size = New System.Drawing.Size(110, 20)
        Me.lbleta.Text = "ETA (dd-MMM-yyyy) :"
        '
        'txteta
        '
        Me.txteta.Location = New System.Drawing.Point(128, 64)
        Me.txteta.Name = "txteta"
        Me.txteta.Size = New System.Drawing.Size(260, 20)
        Me.txteta.TabIndex = 2
        '
        'lbletd
        '
        Me.lbletd.Location = New System.Drawing.Point(12, 93)
        Me.lbletd.Name = "lbletd"
        Me.lbletd.Size = New System.Drawing.Size(110, 20)
        Me.lbletd.Text = "ETD (dd-MMM-yyyy) :"
        '
        'txtetd
        '
        Me.txtetd.Location = New System.Drawing.Point(128, 90)
        Me.txtetd.Name = "txtetd"
        Me.txtetd.Size = New System.Drawing.Size(260, 20)
        Me.txtetd.TabIndex = 3
        '
        'chkfcl
        '
        Me.chkfcl.AutoSize = True
        Me.chkfcl.Location = New System.Drawing.Point(128, 116)
        Me.chkfcl.Name = "chkfcl"
        Me.chkfcl.TabIndex = 4
        Me.chkfcl.Text = "FCL"
        Me.chkfcl.UseVisualStyleBackColor = True
        '
        'chklcl
        '
        Me.chklcl.AutoSize = True
        Me.chklcl.Location = New System.Drawing.Point(188, 116)
        Me.chklcl.Name = "chklcl"
        Me.chklcl.TabIndex = 5
        Me.chklcl.Text = "LCL"
        Me.chklcl.UseVisualStyleBackColor = True
        '
        'chkconsol
        '
        Me.chkconsol.AutoSize = True
        Me.chkconsol.Location = New System.Drawing.Point(248, 116)
        Me.chkconsol.Name = "chkconsol"
        Me.chkconsol.TabIndex = 6
        Me.chkconsol.Text = "Consol"
        Me.chkconsol.UseVisualStyleBackColor = True
        '
        'chkair
        '
        Me.chkair.AutoSize = True
        Me.chkair.Location = New System.Drawing.Point(308, 116)
        Me.chkair.Name = "chkair"
        Me.chkair.TabIndex = 7
        Me.chkair.Text = "Air"
        Me.chkair.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(232, 150)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(313, 150)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmInputBillInbound
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 182)
        Me.Controls.Add(Me.lblBillNumber)
        Me.Controls.Add(Me.txtBillNumber)
        Me.Controls.Add(Me.lblMBL)
        Me.Controls.Add(Me.txtMBL)
        Me.Controls.Add(Me.lbleta)
        Me.Controls.Add(Me.txteta)
        Me.Controls.Add(Me.lbletd)
        Me.Controls.Add(Me.txtetd)
        Me.Controls.Add(Me.chkfcl)
        Me.Controls.Add(Me.chklcl)
        Me.Controls.Add(Me.chkconsol)
        Me.Controls.Add(Me.chkair)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmInputBillInbound"
        Me.Text = "Input Bill Number"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBillNumber As System.Windows.Forms.Label
    Friend WithEvents txtBillNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblMBL As System.Windows.Forms.Label
    Friend WithEvents txtMBL As System.Windows.Forms.TextBox
    Friend WithEvents lbleta As System.Windows.Forms.Label
    Friend WithEvents txteta As System.Windows.Forms.TextBox
    Friend WithEvents lbletd As System.Windows.Forms.Label
    Friend WithEvents txtetd As System.Windows.Forms.TextBox
    Friend WithEvents chkfcl As System.Windows.Forms.CheckBox
    Friend WithEvents chklcl As System.Windows.Forms.CheckBox
    Friend WithEvents chkconsol As System.Windows.Forms.CheckBox
    Friend WithEvents chkair As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertLogistics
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
        Me.lblHBLHAWB = New System.Windows.Forms.Label
        Me.txtHBLHAWB = New System.Windows.Forms.TextBox
        Me.lblMBLMAWB = New System.Windows.Forms.Label
        Me.txtMBLMAWB = New System.Windows.Forms.TextBox
        Me.lbleta = New System.Windows.Forms.Label
        Me.txteta = New System.Windows.Forms.TextBox
        Me.lbletd = New System.Windows.Forms.Label
        Me.txtetd = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblHBLHAWB
        '
        Me.lblHBLHAWB.Location = New System.Drawing.Point(12, 15)
        Me.lblHBLHAWB.Name = "lblHBLHAWB"
        Me.lblHBLHAWB.Size = New System.Drawing.Size(110, 20)
        Me.lblHBLHAWB.Text = "HBL/HAWB :"
        '
        'txtHBLHAWB
        '
        Me.txtHBLHAWB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHBLHAWB.Location = New System.Drawing.Point(128, 12)
        Me.txtHBLHAWB.Name = "txtHBLHAWB"
        Me.txtHBLHAWB.Size = New System.Drawing.Size(260, 20)
        Me.txtHBLHAWB.TabIndex = 0
        '
        'lblMBLMAWB
        '
        Me.lblMBLMAWB.Location = New System.Drawing.Point(12, 41)
        Me.lblMBLMAWB.Name = "lblMBLMAWB"
        Me.lblMBLMAWB.Size = New System.Drawing.Size(110, 20)
        Me.lblMBLMAWB.Text = "MBL/MAWB :"
        '
        'txtMBLMAWB
        '
        Me.txtMBLMAWB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMBLMAWB.Location = New System.Drawing.Point(128, 38)
        Me.txtMBLMAWB.Name = "txtMBLMAWB"
        Me.txtMBLMAWB.Size = New System.Drawing.Size(260, 20)
        Me.txtMBLMAWB.TabIndex = 1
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
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(232, 124)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(313, 124)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmInsertLogistics
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 156)
        Me.Controls.Add(Me.lblHBLHAWB)
        Me.Controls.Add(Me.txtHBLHAWB)
        Me.Controls.Add(Me.lblMBLMAWB)
        Me.Controls.Add(Me.txtMBLMAWB)
        Me.Controls.Add(Me.lbleta)
        Me.Controls.Add(Me.txteta)
        Me.Controls.Add(Me.lbletd)
        Me.Controls.Add(Me.txtetd)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmInsertLogistics"
        Me.Text = "Insert Logistics"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHBLHAWB As System.Windows.Forms.Label
    Friend WithEvents txtHBLHAWB As System.Windows.Forms.TextBox
    Friend WithEvents lblMBLMAWB As System.Windows.Forms.Label
    Friend WithEvents txtMBLMAWB As System.Windows.Forms.TextBox
    Friend WithEvents lbleta As System.Windows.Forms.Label
    Friend WithEvents txteta As System.Windows.Forms.TextBox
    Friend WithEvents lbletd As System.Windows.Forms.Label
    Friend WithEvents txtetd As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm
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
        Me.txtTigiaCredit2 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtDiscountVNDCredit = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtvisafeeReceiptNoCredit = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtKindofserviceCredit = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtVOANoCredit = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtNhanvienphutrachCredit = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtngaypsPhiCredit = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtpaxCredit = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtTigiaCredit2
        '
        Me.txtTigiaCredit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTigiaCredit2.Location = New System.Drawing.Point(861, -163)
        Me.txtTigiaCredit2.Name = "txtTigiaCredit2"
        Me.txtTigiaCredit2.Size = New System.Drawing.Size(40, 20)
        Me.txtTigiaCredit2.TabIndex = 259
        Me.txtTigiaCredit2.Text = "1"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(875, 128)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 13)
        Me.Label66.TabIndex = 616
        Me.Label66.Text = "Discount :"
        '
        'txtDiscountVNDCredit
        '
        Me.txtDiscountVNDCredit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiscountVNDCredit.BackColor = System.Drawing.Color.AliceBlue
        Me.txtDiscountVNDCredit.Location = New System.Drawing.Point(938, 125)
        Me.txtDiscountVNDCredit.Name = "txtDiscountVNDCredit"
        Me.txtDiscountVNDCredit.Size = New System.Drawing.Size(75, 20)
        Me.txtDiscountVNDCredit.TabIndex = 615
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(856, 42)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(93, 13)
        Me.Label65.TabIndex = 614
        Me.Label65.Text = "Visa Receipt No. :"
        '
        'txtvisafeeReceiptNoCredit
        '
        Me.txtvisafeeReceiptNoCredit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtvisafeeReceiptNoCredit.Location = New System.Drawing.Point(859, 58)
        Me.txtvisafeeReceiptNoCredit.Name = "txtvisafeeReceiptNoCredit"
        Me.txtvisafeeReceiptNoCredit.Size = New System.Drawing.Size(154, 20)
        Me.txtvisafeeReceiptNoCredit.TabIndex = 613
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(601, 43)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(85, 13)
        Me.Label64.TabIndex = 612
        Me.Label64.Text = "Kind of Service :"
        '
        'txtKindofserviceCredit
        '
        Me.txtKindofserviceCredit.Location = New System.Drawing.Point(604, 59)
        Me.txtKindofserviceCredit.Multiline = True
        Me.txtKindofserviceCredit.Name = "txtKindofserviceCredit"
        Me.txtKindofserviceCredit.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtKindofserviceCredit.Size = New System.Drawing.Size(247, 20)
        Me.txtKindofserviceCredit.TabIndex = 611
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(510, 43)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 13)
        Me.Label63.TabIndex = 610
        Me.Label63.Text = "VOA No. :"
        '
        'txtVOANoCredit
        '
        Me.txtVOANoCredit.Location = New System.Drawing.Point(513, 59)
        Me.txtVOANoCredit.Name = "txtVOANoCredit"
        Me.txtVOANoCredit.Size = New System.Drawing.Size(85, 20)
        Me.txtVOANoCredit.TabIndex = 609
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(328, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 13)
        Me.Label25.TabIndex = 608
        Me.Label25.Text = "Nhân viên phụ trách :"
        '
        'txtNhanvienphutrachCredit
        '
        Me.txtNhanvienphutrachCredit.Location = New System.Drawing.Point(328, 59)
        Me.txtNhanvienphutrachCredit.Name = "txtNhanvienphutrachCredit"
        Me.txtNhanvienphutrachCredit.Size = New System.Drawing.Size(177, 20)
        Me.txtNhanvienphutrachCredit.TabIndex = 607
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(232, 43)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 606
        Me.Label24.Text = "Ngày PS phí :"
        '
        'txtngaypsPhiCredit
        '
        Me.txtngaypsPhiCredit.Location = New System.Drawing.Point(235, 59)
        Me.txtngaypsPhiCredit.Name = "txtngaypsPhiCredit"
        Me.txtngaypsPhiCredit.Size = New System.Drawing.Size(85, 20)
        Me.txtngaypsPhiCredit.TabIndex = 605
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(41, 43)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 604
        Me.Label23.Text = "Pax :"
        '
        'txtpaxCredit
        '
        Me.txtpaxCredit.Location = New System.Drawing.Point(41, 59)
        Me.txtpaxCredit.Multiline = True
        Me.txtpaxCredit.Name = "txtpaxCredit"
        Me.txtpaxCredit.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtpaxCredit.Size = New System.Drawing.Size(184, 20)
        Me.txtpaxCredit.TabIndex = 603
        '
        'frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1143, 525)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.txtDiscountVNDCredit)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.txtvisafeeReceiptNoCredit)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.txtKindofserviceCredit)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.txtVOANoCredit)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtNhanvienphutrachCredit)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtngaypsPhiCredit)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtpaxCredit)
        Me.Controls.Add(Me.txtTigiaCredit2)
        Me.Name = "frm"
        Me.Text = "Form4"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTigiaCredit2 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtDiscountVNDCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtvisafeeReceiptNoCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtKindofserviceCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtVOANoCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtNhanvienphutrachCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtngaypsPhiCredit As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtpaxCredit As System.Windows.Forms.TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportCongvan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportCongvan))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtrow2 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.cborow3 = New System.Windows.Forms.ComboBox
        Me.txtrow1 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.txtrow2)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.cborow3)
        Me.GroupBox6.Controls.Add(Me.txtrow1)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(583, 199)
        Me.GroupBox6.TabIndex = 1002
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Print"
        Me.GroupBox6.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(419, 165)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(71, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Print"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(496, 165)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(71, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtrow2
        '
        Me.txtrow2.Location = New System.Drawing.Point(11, 85)
        Me.txtrow2.Name = "txtrow2"
        Me.txtrow2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrow2.Size = New System.Drawing.Size(556, 20)
        Me.txtrow2.TabIndex = 1
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label77.Location = New System.Drawing.Point(8, 69)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(38, 13)
        Me.Label77.TabIndex = 586
        Me.Label77.Text = "Row 2"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label78.Location = New System.Drawing.Point(8, 117)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(38, 13)
        Me.Label78.TabIndex = 583
        Me.Label78.Text = "Row 3"
        '
        'cborow3
        '
        Me.cborow3.FormattingEnabled = True
        Me.cborow3.Items.AddRange(New Object() {"(Công ty nước ngoài xin cấp thực ký hiệu B2)", "(Công ty Cổ phần trong nước xin cấp thực ký hiệu B3)", "(Thân nhân của kỹ sư,  xin cấp thực ký hiệu C1)", "(Cấp cho người vào làm việc với doanh nghiệp tại VN, ký hiệu DN)"})
        Me.cborow3.Location = New System.Drawing.Point(11, 133)
        Me.cborow3.Name = "cborow3"
        Me.cborow3.Size = New System.Drawing.Size(556, 21)
        Me.cborow3.TabIndex = 2
        '
        'txtrow1
        '
        Me.txtrow1.Location = New System.Drawing.Point(11, 40)
        Me.txtrow1.Name = "txtrow1"
        Me.txtrow1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrow1.Size = New System.Drawing.Size(556, 20)
        Me.txtrow1.TabIndex = 0
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label79.Location = New System.Drawing.Point(8, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(38, 13)
        Me.Label79.TabIndex = 581
        Me.Label79.Text = "Row 1"
        '
        'frmExportCongvan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 228)
        Me.Controls.Add(Me.GroupBox6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExportCongvan"
        Me.Text = "Export Công văn"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtrow2 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents cborow3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtrow1 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
End Class

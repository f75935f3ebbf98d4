<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportMargins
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
        Me.lblTop = New System.Windows.Forms.Label
        Me.nudTop = New System.Windows.Forms.NumericUpDown
        Me.lblBottom = New System.Windows.Forms.Label
        Me.nudBottom = New System.Windows.Forms.NumericUpDown
        Me.lblLeft = New System.Windows.Forms.Label
        Me.nudLeft = New System.Windows.Forms.NumericUpDown
        Me.lblRight = New System.Windows.Forms.Label
        Me.nudRight = New System.Windows.Forms.NumericUpDown
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.nudTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTop
        '
        Me.lblTop.AutoSize = True
        Me.lblTop.Location = New System.Drawing.Point(20, 20)
        Me.lblTop.Text = "Top (twips):"
        Me.lblTop.Name = "lblTop"
        Me.lblTop.TabIndex = 0
        '
        'nudTop
        '
        Me.nudTop.Location = New System.Drawing.Point(130, 17)
        Me.nudTop.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudTop.Size = New System.Drawing.Size(120, 20)
        Me.nudTop.Name = "nudTop"
        Me.nudTop.TabIndex = 1
        '
        'lblBottom
        '
        Me.lblBottom.AutoSize = True
        Me.lblBottom.Location = New System.Drawing.Point(20, 48)
        Me.lblBottom.Text = "Bottom (twips):"
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.TabIndex = 2
        '
        'nudBottom
        '
        Me.nudBottom.Location = New System.Drawing.Point(130, 45)
        Me.nudBottom.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudBottom.Size = New System.Drawing.Size(120, 20)
        Me.nudBottom.Name = "nudBottom"
        Me.nudBottom.TabIndex = 3
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.Location = New System.Drawing.Point(20, 76)
        Me.lblLeft.Text = "Left (twips):"
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.TabIndex = 4
        '
        'nudLeft
        '
        Me.nudLeft.Location = New System.Drawing.Point(130, 73)
        Me.nudLeft.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudLeft.Size = New System.Drawing.Size(120, 20)
        Me.nudLeft.Name = "nudLeft"
        Me.nudLeft.TabIndex = 5
        '
        'lblRight
        '
        Me.lblRight.AutoSize = True
        Me.lblRight.Location = New System.Drawing.Point(20, 104)
        Me.lblRight.Text = "Right (twips):"
        Me.lblRight.Name = "lblRight"
        Me.lblRight.TabIndex = 6
        '
        'nudRight
        '
        Me.nudRight.Location = New System.Drawing.Point(130, 101)
        Me.nudRight.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudRight.Size = New System.Drawing.Size(120, 20)
        Me.nudRight.Name = "nudRight"
        Me.nudRight.TabIndex = 7
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(94, 150)
        Me.cmdOK.Size = New System.Drawing.Size(80, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 8
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(180, 150)
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 9
        '
        'frmReportMargins
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 190)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.nudRight)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.nudLeft)
        Me.Controls.Add(Me.lblLeft)
        Me.Controls.Add(Me.nudBottom)
        Me.Controls.Add(Me.lblBottom)
        Me.Controls.Add(Me.nudTop)
        Me.Controls.Add(Me.lblTop)
        Me.Name = "frmReportMargins"
        Me.Text = "Margins"
        CType(Me.nudTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTop As System.Windows.Forms.Label
    Friend WithEvents nudTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBottom As System.Windows.Forms.Label
    Friend WithEvents nudBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents nudLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRight As System.Windows.Forms.Label
    Friend WithEvents nudRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

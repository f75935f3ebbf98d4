<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilterBaseMaster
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
        Me.lblField = New System.Windows.Forms.Label
        Me.lblPosition = New System.Windows.Forms.Label
        Me.dbcField = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.cboPosition = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OptOr = New System.Windows.Forms.RadioButton
        Me.OptAnd = New System.Windows.Forms.RadioButton
        Me.cboPosition1 = New System.Windows.Forms.ComboBox
        Me.txtValue1 = New System.Windows.Forms.TextBox
        Me.dbcField1 = New System.Windows.Forms.ComboBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdAll = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblField
        '
        Me.lblField.AutoSize = True
        Me.lblField.Location = New System.Drawing.Point(12, 13)
        Me.lblField.Name = "lblField"
        Me.lblField.Size = New System.Drawing.Size(42, 13)
        Me.lblField.TabIndex = 8
        Me.lblField.Text = "Column"
        Me.lblField.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Location = New System.Drawing.Point(424, 13)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(44, 13)
        Me.lblPosition.TabIndex = 10
        Me.lblPosition.Text = "Position"
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dbcField
        '
        Me.dbcField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dbcField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcField.FormattingEnabled = True
        Me.dbcField.Location = New System.Drawing.Point(15, 29)
        Me.dbcField.Name = "dbcField"
        Me.dbcField.Size = New System.Drawing.Size(175, 21)
        Me.dbcField.TabIndex = 2
        Me.dbcField.Tag = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(206, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Values :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValue
        '
        Me.txtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.Location = New System.Drawing.Point(209, 29)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(200, 20)
        Me.txtValue.TabIndex = 3
        '
        'cboPosition
        '
        Me.cboPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosition.FormattingEnabled = True
        Me.cboPosition.Location = New System.Drawing.Point(427, 29)
        Me.cboPosition.Name = "cboPosition"
        Me.cboPosition.Size = New System.Drawing.Size(89, 21)
        Me.cboPosition.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OptOr)
        Me.GroupBox1.Controls.Add(Me.OptAnd)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(99, 36)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'OptOr
        '
        Me.OptOr.AutoSize = True
        Me.OptOr.Location = New System.Drawing.Point(56, 13)
        Me.OptOr.Name = "OptOr"
        Me.OptOr.Size = New System.Drawing.Size(36, 17)
        Me.OptOr.TabIndex = 6
        Me.OptOr.Text = "Or"
        Me.OptOr.UseVisualStyleBackColor = True
        '
        'OptAnd
        '
        Me.OptAnd.AutoSize = True
        Me.OptAnd.Checked = True
        Me.OptAnd.Location = New System.Drawing.Point(6, 13)
        Me.OptAnd.Name = "OptAnd"
        Me.OptAnd.Size = New System.Drawing.Size(44, 17)
        Me.OptAnd.TabIndex = 5
        Me.OptAnd.TabStop = True
        Me.OptAnd.Text = "And"
        Me.OptAnd.UseVisualStyleBackColor = True
        '
        'cboPosition1
        '
        Me.cboPosition1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosition1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosition1.FormattingEnabled = True
        Me.cboPosition1.Location = New System.Drawing.Point(427, 106)
        Me.cboPosition1.Name = "cboPosition1"
        Me.cboPosition1.Size = New System.Drawing.Size(89, 21)
        Me.cboPosition1.TabIndex = 9
        '
        'txtValue1
        '
        Me.txtValue1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue1.Location = New System.Drawing.Point(209, 106)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(200, 20)
        Me.txtValue1.TabIndex = 8
        '
        'dbcField1
        '
        Me.dbcField1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dbcField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcField1.FormattingEnabled = True
        Me.dbcField1.Location = New System.Drawing.Point(15, 106)
        Me.dbcField1.Name = "dbcField1"
        Me.dbcField1.Size = New System.Drawing.Size(175, 21)
        Me.dbcField1.TabIndex = 7
        Me.dbcField1.Tag = "1"
        '
        'cmdOK
        '
        Me.cmdOK.ForeColor = System.Drawing.Color.Navy
        Me.cmdOK.Location = New System.Drawing.Point(360, 141)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancel.Location = New System.Drawing.Point(279, 141)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdAll
        '
        Me.cmdAll.ForeColor = System.Drawing.Color.Navy
        Me.cmdAll.Location = New System.Drawing.Point(441, 141)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdAll.TabIndex = 15
        Me.cmdAll.Text = "&All"
        Me.cmdAll.UseVisualStyleBackColor = True
        '
        'frmFilterBaseMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 176)
        Me.Controls.Add(Me.cmdAll)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cboPosition1)
        Me.Controls.Add(Me.txtValue1)
        Me.Controls.Add(Me.dbcField1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cboPosition)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.dbcField)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.lblField)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "frmFilterBaseMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filter Base Master"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblField As System.Windows.Forms.Label
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents dbcField As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents cboPosition As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptOr As System.Windows.Forms.RadioButton
    Friend WithEvents OptAnd As System.Windows.Forms.RadioButton
    Friend WithEvents cboPosition1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents dbcField1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAll As System.Windows.Forms.Button
End Class

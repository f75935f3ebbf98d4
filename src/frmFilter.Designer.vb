<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilter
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
        Me.components = New System.ComponentModel.Container
        Me.lblField = New System.Windows.Forms.Label
        Me.lblPosition = New System.Windows.Forms.Label
        Me.dbcField = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.cboPosition = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OptAnd = New System.Windows.Forms.RadioButton
        Me.cboPosition1 = New System.Windows.Forms.ComboBox
        Me.txtValue1 = New System.Windows.Forms.TextBox
        Me.dbcField1 = New System.Windows.Forms.ComboBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdAll = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.dtp1 = New System.Windows.Forms.DateTimePicker
        Me.dtp2 = New System.Windows.Forms.DateTimePicker
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.cboPosition2 = New System.Windows.Forms.ComboBox
        Me.txtValue2 = New System.Windows.Forms.TextBox
        Me.dbcField2 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.OptAnd1 = New System.Windows.Forms.RadioButton
        Me.chk4 = New System.Windows.Forms.CheckBox
        Me.chk3 = New System.Windows.Forms.CheckBox
        Me.dtp4 = New System.Windows.Forms.DateTimePicker
        Me.dtp3 = New System.Windows.Forms.DateTimePicker
        Me.cboPosition3 = New System.Windows.Forms.ComboBox
        Me.txtValue3 = New System.Windows.Forms.TextBox
        Me.dbcField3 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.OptAnd2 = New System.Windows.Forms.RadioButton
        Me.cboVessel1 = New System.Windows.Forms.ComboBox
        Me.cboVessel2 = New System.Windows.Forms.ComboBox
        Me.cboVessel3 = New System.Windows.Forms.ComboBox
        Me.cboVessel4 = New System.Windows.Forms.ComboBox
        Me.optOr = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.GroupBox1.Controls.Add(Me.optOr)
        Me.GroupBox1.Controls.Add(Me.OptAnd)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 36)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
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
        Me.cmdOK.Location = New System.Drawing.Point(360, 305)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 24
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Navy
        Me.cmdCancel.Location = New System.Drawing.Point(279, 305)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 26
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdAll
        '
        Me.cmdAll.ForeColor = System.Drawing.Color.Navy
        Me.cmdAll.Location = New System.Drawing.Point(441, 305)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdAll.TabIndex = 25
        Me.cmdAll.Text = "&All"
        Me.cmdAll.UseVisualStyleBackColor = True
        '
        'dtp1
        '
        Me.dtp1.Location = New System.Drawing.Point(209, 53)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(186, 20)
        Me.dtp1.TabIndex = 16
        Me.dtp1.Visible = False
        '
        'dtp2
        '
        Me.dtp2.Location = New System.Drawing.Point(209, 84)
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(186, 20)
        Me.dtp2.TabIndex = 17
        Me.dtp2.Visible = False
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Location = New System.Drawing.Point(398, 58)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(15, 14)
        Me.chk1.TabIndex = 18
        Me.chk1.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Checked = True
        Me.chk2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk2.Location = New System.Drawing.Point(401, 86)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(15, 14)
        Me.chk2.TabIndex = 19
        Me.chk2.UseVisualStyleBackColor = True
        '
        'cboPosition2
        '
        Me.cboPosition2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosition2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosition2.FormattingEnabled = True
        Me.cboPosition2.Location = New System.Drawing.Point(426, 186)
        Me.cboPosition2.Name = "cboPosition2"
        Me.cboPosition2.Size = New System.Drawing.Size(89, 21)
        Me.cboPosition2.TabIndex = 16
        '
        'txtValue2
        '
        Me.txtValue2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue2.Location = New System.Drawing.Point(208, 186)
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(200, 20)
        Me.txtValue2.TabIndex = 13
        '
        'dbcField2
        '
        Me.dbcField2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dbcField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcField2.FormattingEnabled = True
        Me.dbcField2.Location = New System.Drawing.Point(14, 186)
        Me.dbcField2.Name = "dbcField2"
        Me.dbcField2.Size = New System.Drawing.Size(175, 21)
        Me.dbcField2.TabIndex = 12
        Me.dbcField2.Tag = "1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OptAnd1)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(99, 36)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'OptAnd1
        '
        Me.OptAnd1.AutoSize = True
        Me.OptAnd1.Checked = True
        Me.OptAnd1.Location = New System.Drawing.Point(6, 13)
        Me.OptAnd1.Name = "OptAnd1"
        Me.OptAnd1.Size = New System.Drawing.Size(44, 17)
        Me.OptAnd1.TabIndex = 10
        Me.OptAnd1.TabStop = True
        Me.OptAnd1.Text = "And"
        Me.OptAnd1.UseVisualStyleBackColor = True
        '
        'chk4
        '
        Me.chk4.AutoSize = True
        Me.chk4.Checked = True
        Me.chk4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk4.Location = New System.Drawing.Point(397, 241)
        Me.chk4.Name = "chk4"
        Me.chk4.Size = New System.Drawing.Size(15, 14)
        Me.chk4.TabIndex = 22
        Me.chk4.UseVisualStyleBackColor = True
        '
        'chk3
        '
        Me.chk3.AutoSize = True
        Me.chk3.Checked = True
        Me.chk3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk3.Location = New System.Drawing.Point(397, 213)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(15, 14)
        Me.chk3.TabIndex = 15
        Me.chk3.UseVisualStyleBackColor = True
        '
        'dtp4
        '
        Me.dtp4.Location = New System.Drawing.Point(208, 239)
        Me.dtp4.Name = "dtp4"
        Me.dtp4.Size = New System.Drawing.Size(186, 20)
        Me.dtp4.TabIndex = 21
        Me.dtp4.Visible = False
        '
        'dtp3
        '
        Me.dtp3.Location = New System.Drawing.Point(208, 208)
        Me.dtp3.Name = "dtp3"
        Me.dtp3.Size = New System.Drawing.Size(186, 20)
        Me.dtp3.TabIndex = 14
        Me.dtp3.Visible = False
        '
        'cboPosition3
        '
        Me.cboPosition3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosition3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosition3.FormattingEnabled = True
        Me.cboPosition3.Location = New System.Drawing.Point(426, 261)
        Me.cboPosition3.Name = "cboPosition3"
        Me.cboPosition3.Size = New System.Drawing.Size(89, 21)
        Me.cboPosition3.TabIndex = 23
        '
        'txtValue3
        '
        Me.txtValue3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue3.Location = New System.Drawing.Point(208, 261)
        Me.txtValue3.Name = "txtValue3"
        Me.txtValue3.Size = New System.Drawing.Size(200, 20)
        Me.txtValue3.TabIndex = 20
        '
        'dbcField3
        '
        Me.dbcField3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dbcField3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcField3.FormattingEnabled = True
        Me.dbcField3.Location = New System.Drawing.Point(14, 261)
        Me.dbcField3.Name = "dbcField3"
        Me.dbcField3.Size = New System.Drawing.Size(175, 21)
        Me.dbcField3.TabIndex = 19
        Me.dbcField3.Tag = "1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OptAnd2)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 213)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(99, 36)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        '
        'OptAnd2
        '
        Me.OptAnd2.AutoSize = True
        Me.OptAnd2.Checked = True
        Me.OptAnd2.Location = New System.Drawing.Point(6, 13)
        Me.OptAnd2.Name = "OptAnd2"
        Me.OptAnd2.Size = New System.Drawing.Size(44, 17)
        Me.OptAnd2.TabIndex = 17
        Me.OptAnd2.TabStop = True
        Me.OptAnd2.Text = "And"
        Me.OptAnd2.UseVisualStyleBackColor = True
        '
        'cboVessel1
        '
        Me.cboVessel1.FormattingEnabled = True
        Me.cboVessel1.Location = New System.Drawing.Point(209, 5)
        Me.cboVessel1.Name = "cboVessel1"
        Me.cboVessel1.Size = New System.Drawing.Size(200, 21)
        Me.cboVessel1.TabIndex = 32
        '
        'cboVessel2
        '
        Me.cboVessel2.FormattingEnabled = True
        Me.cboVessel2.Location = New System.Drawing.Point(209, 132)
        Me.cboVessel2.Name = "cboVessel2"
        Me.cboVessel2.Size = New System.Drawing.Size(200, 21)
        Me.cboVessel2.TabIndex = 32
        '
        'cboVessel3
        '
        Me.cboVessel3.FormattingEnabled = True
        Me.cboVessel3.Location = New System.Drawing.Point(208, 159)
        Me.cboVessel3.Name = "cboVessel3"
        Me.cboVessel3.Size = New System.Drawing.Size(200, 21)
        Me.cboVessel3.TabIndex = 32
        '
        'cboVessel4
        '
        Me.cboVessel4.FormattingEnabled = True
        Me.cboVessel4.Location = New System.Drawing.Point(208, 287)
        Me.cboVessel4.Name = "cboVessel4"
        Me.cboVessel4.Size = New System.Drawing.Size(200, 21)
        Me.cboVessel4.TabIndex = 32
        '
        'optOr
        '
        Me.optOr.AutoSize = True
        Me.optOr.Checked = False
        Me.optOr.Location = New System.Drawing.Point(56, 13)
        Me.optOr.Name = "optOr"
        Me.optOr.Size = New System.Drawing.Size(36, 17)
        Me.optOr.TabIndex = 6
        Me.optOr.TabStop = True
        Me.optOr.Text = "Or"
        Me.optOr.UseVisualStyleBackColor = True
        '
        'frmFilter
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 329)
        Me.Controls.Add(Me.cboVessel4)
        Me.Controls.Add(Me.cboVessel3)
        Me.Controls.Add(Me.cboVessel2)
        Me.Controls.Add(Me.cboVessel1)
        Me.Controls.Add(Me.chk4)
        Me.Controls.Add(Me.chk3)
        Me.Controls.Add(Me.dtp4)
        Me.Controls.Add(Me.dtp3)
        Me.Controls.Add(Me.cboPosition3)
        Me.Controls.Add(Me.txtValue3)
        Me.Controls.Add(Me.dbcField3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cboPosition2)
        Me.Controls.Add(Me.txtValue2)
        Me.Controls.Add(Me.dbcField2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chk2)
        Me.Controls.Add(Me.chk1)
        Me.Controls.Add(Me.dtp2)
        Me.Controls.Add(Me.dtp1)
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
        Me.MaximumSize = New System.Drawing.Size(536, 367)
        Me.MinimumSize = New System.Drawing.Size(536, 367)
        Me.Name = "frmFilter"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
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
    Friend WithEvents OptAnd As System.Windows.Forms.RadioButton
    Friend WithEvents cboPosition1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents dbcField1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAll As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents cboPosition2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents dbcField2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OptAnd1 As System.Windows.Forms.RadioButton
    Friend WithEvents chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents dtp4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboPosition3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue3 As System.Windows.Forms.TextBox
    Friend WithEvents dbcField3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OptAnd2 As System.Windows.Forms.RadioButton
    Friend WithEvents cboVessel1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboVessel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboVessel3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboVessel4 As System.Windows.Forms.ComboBox
    Friend WithEvents optOr As System.Windows.Forms.RadioButton
End Class

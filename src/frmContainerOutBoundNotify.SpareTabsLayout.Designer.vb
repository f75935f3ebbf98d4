Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(403, 107)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 18)
        Me.Label47.TabIndex = 263
        Me.Label47.Text = "*"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(404, 79)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 18)
        Me.Label48.TabIndex = 263
        Me.Label48.Text = "*"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(832, 96)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 18)
        Me.Label49.TabIndex = 263
        Me.Label49.Text = "*"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(629, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(14, 18)
        Me.Label50.TabIndex = 263
        Me.Label50.Text = "*"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(403, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(14, 18)
        Me.Label51.TabIndex = 263
        Me.Label51.Text = "*"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(521, 41)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 48)
        Me.TextBox1.TabIndex = 4
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(676, 95)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(145, 20)
        Me.TextBox2.TabIndex = 7
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(605, 100)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 13)
        Me.Label53.TabIndex = 19
        Me.Label53.Text = "Sale Name :"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ComboBox3.ContextMenuStrip = Me.cxtCompany
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(135, 107)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(266, 21)
        Me.ComboBox3.TabIndex = 8
        Me.TextBox3.Location = New System.Drawing.Point(135, 47)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(266, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "COC"
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(135, 78)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(266, 21)
        Me.ComboBox4.TabIndex = 5
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.Blue
        Me.TextBox4.Location = New System.Drawing.Point(521, 16)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(102, 21)
        Me.TextBox4.TabIndex = 2
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextBox5.ForeColor = System.Drawing.Color.Blue
        Me.TextBox5.Location = New System.Drawing.Point(135, 16)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(266, 21)
        Me.TextBox5.TabIndex = 1
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(662, 203)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(71, 13)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Supply Date :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(662, 177)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(78, 13)
        Me.Label61.TabIndex = 9
        Me.Label61.Text = "Second Send :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(455, 203)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(65, 13)
        Me.Label62.TabIndex = 9
        Me.Label62.Text = "Third Send :"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(459, 177)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(60, 13)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "First Send :"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox6.ForeColor = System.Drawing.Color.Blue
        Me.TextBox6.Location = New System.Drawing.Point(521, 121)
        Me.TextBox6.MaxLength = 50
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(300, 20)
        Me.TextBox6.TabIndex = 9
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(441, 124)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(77, 13)
        Me.Label64.TabIndex = 9
        Me.Label64.Text = "Payment term :"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox7.ForeColor = System.Drawing.Color.Blue
        Me.TextBox7.Location = New System.Drawing.Point(135, 162)
        Me.TextBox7.MaxLength = 50
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(266, 20)
        Me.TextBox7.TabIndex = 11
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(46, 165)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(88, 13)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "Service Feeder  :"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.TextBox9)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.TextBox10)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.TextBox11)
        Me.TabPage2.Controls.Add(Me.TextBox12)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.TextBox13)
        Me.TabPage2.Controls.Add(Me.CheckBox11)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.TextBox15)
        Me.TabPage2.Controls.Add(Me.CheckBox12)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.TextBox16)
        Me.TabPage2.Controls.Add(Me.CheckBox13)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.TextBox17)
        Me.TabPage2.Controls.Add(Me.CheckBox14)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.TextBox18)
        Me.TabPage2.Controls.Add(Me.CheckBox15)
        Me.TabPage2.Controls.Add(Me.Label83)
        Me.TabPage2.Controls.Add(Me.TextBox19)
        Me.TabPage2.Controls.Add(Me.CheckBox16)
        Me.TabPage2.Controls.Add(Me.Label84)
        Me.TabPage2.Controls.Add(Me.TextBox20)
        Me.TabPage2.Controls.Add(Me.CheckBox17)
        Me.TabPage2.ForeColor = System.Drawing.Color.Maroon
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(889, 251)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Containers Info"
        Me.TabPage2.ToolTipText = "Thông Tin Container"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(202, 165)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(14, 13)
        Me.Label66.TabIndex = 86
        Me.Label66.Text = "C"
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox8.ForeColor = System.Drawing.Color.Blue
        Me.TextBox8.Location = New System.Drawing.Point(400, 190)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(177, 20)
        Me.TextBox8.TabIndex = 25
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox9.ForeColor = System.Drawing.Color.Blue
        Me.TextBox9.Location = New System.Drawing.Point(400, 164)
        Me.TextBox9.MaxLength = 50
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(177, 20)
        Me.TextBox9.TabIndex = 24
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox10.ForeColor = System.Drawing.Color.Blue
        Me.TextBox10.Location = New System.Drawing.Point(400, 217)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(177, 20)
        Me.TextBox10.TabIndex = 26
        Me.TextBox11.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox11.ForeColor = System.Drawing.Color.Blue
        Me.TextBox11.Location = New System.Drawing.Point(107, 218)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(199, 20)
        Me.TextBox11.TabIndex = 23
        Me.TextBox12.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox12.ForeColor = System.Drawing.Color.Blue
        Me.TextBox12.Location = New System.Drawing.Point(107, 190)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(199, 20)
        Me.TextBox12.TabIndex = 22
        Me.TextBox13.Enabled = False
        Me.TextBox13.ForeColor = System.Drawing.Color.Blue
        Me.TextBox13.Location = New System.Drawing.Point(534, 89)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(58, 20)
        Me.TextBox13.TabIndex = 13
        Me.TextBox13.Text = "0"
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox11.Location = New System.Drawing.Point(533, 57)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox11.TabIndex = 12
        Me.CheckBox11.Text = "40RH"
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(525, -2)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(2, 150)
        Me.Label73.TabIndex = 76
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Blue
        Me.Label74.Location = New System.Drawing.Point(193, 158)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(13, 13)
        Me.Label74.TabIndex = 73
        Me.Label74.Text = "o"
        Me.TextBox14.Enabled = False
        Me.TextBox14.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox14.ForeColor = System.Drawing.Color.Blue
        Me.TextBox14.Location = New System.Drawing.Point(107, 162)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(85, 20)
        Me.TextBox14.TabIndex = 14
        Me.TextBox15.Enabled = False
        Me.TextBox15.ForeColor = System.Drawing.Color.Blue
        Me.TextBox15.Location = New System.Drawing.Point(69, 132)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(58, 20)
        Me.TextBox15.TabIndex = 7
        Me.TextBox15.Text = "0"
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox12.Location = New System.Drawing.Point(69, 100)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox12.TabIndex = 6
        Me.CheckBox12.Text = "45HC"
        Me.CheckBox12.UseVisualStyleBackColor = True
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(42, 81)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(483, 2)
        Me.Label77.TabIndex = 70
        Me.TextBox16.Enabled = False
        Me.TextBox16.ForeColor = System.Drawing.Color.Blue
        Me.TextBox16.Location = New System.Drawing.Point(378, 132)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(53, 20)
        Me.TextBox16.TabIndex = 11
        Me.TextBox16.Text = "0"
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox13.Location = New System.Drawing.Point(377, 100)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox13.TabIndex = 10
        Me.CheckBox13.Text = "40RF"
        Me.CheckBox13.UseVisualStyleBackColor = True
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.ForeColor = System.Drawing.Color.Blue
        Me.Label79.Location = New System.Drawing.Point(366, 2)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(2, 150)
        Me.Label79.TabIndex = 68
        Me.TextBox17.Enabled = False
        Me.TextBox17.ForeColor = System.Drawing.Color.Blue
        Me.TextBox17.Location = New System.Drawing.Point(212, 132)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(66, 20)
        Me.TextBox17.TabIndex = 9
        Me.TextBox17.Text = "0"
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox14.Location = New System.Drawing.Point(211, 100)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox14.TabIndex = 8
        Me.CheckBox14.Text = "20RF"
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.ForeColor = System.Drawing.Color.Blue
        Me.Label81.Location = New System.Drawing.Point(203, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(2, 150)
        Me.Label81.TabIndex = 2
        Me.TextBox18.Enabled = False
        Me.TextBox18.ForeColor = System.Drawing.Color.Blue
        Me.TextBox18.Location = New System.Drawing.Point(374, 46)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(64, 20)
        Me.TextBox18.TabIndex = 5
        Me.TextBox18.Text = "0"
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox15.Location = New System.Drawing.Point(373, 14)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox15.TabIndex = 4
        Me.CheckBox15.Text = "40HC"
        Me.CheckBox15.UseVisualStyleBackColor = True
        Me.TextBox19.Enabled = False
        Me.TextBox19.ForeColor = System.Drawing.Color.Blue
        Me.TextBox19.Location = New System.Drawing.Point(209, 46)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(63, 20)
        Me.TextBox19.TabIndex = 3
        Me.TextBox19.Text = "0"
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox16.Location = New System.Drawing.Point(210, 16)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Text = "40GP"
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.TextBox20.Enabled = False
        Me.TextBox20.ForeColor = System.Drawing.Color.Blue
        Me.TextBox20.Location = New System.Drawing.Point(69, 46)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(72, 20)
        Me.TextBox20.TabIndex = 1
        Me.TextBox20.Text = "0"
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox17.Location = New System.Drawing.Point(69, 14)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox17.TabIndex = 0
        Me.CheckBox17.Text = "20GP"
        Me.CheckBox17.UseVisualStyleBackColor = True
        Me.TabPage3.Controls.Add(Me.ComboBox5)
        Me.TabPage3.Controls.Add(Me.Label85)
        Me.TabPage3.Controls.Add(Me.Label86)
        Me.TabPage3.Controls.Add(Me.TextBox21)
        Me.TabPage3.Controls.Add(Me.Label87)
        Me.TabPage3.Controls.Add(Me.TextBox22)
        Me.TabPage3.Controls.Add(Me.TextBox23)
        Me.TabPage3.Controls.Add(Me.ComboBox6)
        Me.TabPage3.Controls.Add(Me.Label88)
        Me.TabPage3.Controls.Add(Me.TextBox24)
        Me.TabPage3.Controls.Add(Me.Label89)
        Me.TabPage3.Controls.Add(Me.ComboBox7)
        Me.TabPage3.Controls.Add(Me.ComboBox8)
        Me.TabPage3.Controls.Add(Me.ComboBox9)
        Me.TabPage3.Controls.Add(Me.Label90)
        Me.TabPage3.Controls.Add(Me.TextBox25)
        Me.TabPage3.Controls.Add(Me.TextBox26)
        Me.TabPage3.Controls.Add(Me.Label91)
        Me.TabPage3.Controls.Add(Me.Label92)
        Me.TabPage3.Controls.Add(Me.TextBox27)
        Me.TabPage3.Controls.Add(Me.DateTimePicker5)
        Me.TabPage3.Controls.Add(Me.DateTimePicker6)
        Me.TabPage3.Controls.Add(Me.DateTimePicker7)
        Me.TabPage3.Controls.Add(Me.Label93)
        Me.TabPage3.Controls.Add(Me.Label94)
        Me.TabPage3.Controls.Add(Me.Label95)
        Me.TabPage3.Controls.Add(Me.Label96)
        Me.TabPage3.Controls.Add(Me.Label97)
        Me.TabPage3.Controls.Add(Me.Label98)
        Me.TabPage3.ForeColor = System.Drawing.Color.Maroon
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(889, 251)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Remarks"
        Me.TabPage3.ToolTipText = "Ghi Chú Về Container"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.ComboBox5.ContextMenuStrip = Me.cxtTranship
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(99, 144)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(226, 21)
        Me.ComboBox5.TabIndex = 29
        Me.TextBox21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox21.ForeColor = System.Drawing.Color.Blue
        Me.TextBox21.Location = New System.Drawing.Point(466, 120)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(388, 22)
        Me.TextBox21.TabIndex = 35
        Me.TextBox22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox22.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox22.ForeColor = System.Drawing.Color.Blue
        Me.TextBox22.Location = New System.Drawing.Point(466, 92)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(388, 22)
        Me.TextBox22.TabIndex = 34
        Me.TextBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox23.ForeColor = System.Drawing.Color.Blue
        Me.TextBox23.Location = New System.Drawing.Point(466, 12)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox23.Size = New System.Drawing.Size(388, 48)
        Me.TextBox23.TabIndex = 32
        Me.ComboBox6.Enabled = False
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(99, 60)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(227, 21)
        Me.ComboBox6.TabIndex = 19
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox24.ForeColor = System.Drawing.Color.Blue
        Me.TextBox24.Location = New System.Drawing.Point(99, 82)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(91, 20)
        Me.TextBox24.TabIndex = 20
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.ForeColor = System.Drawing.Color.Blue
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(15, 63)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(82, 13)
        Me.Label89.TabIndex = 21
        Me.Label89.Text = "Ocean Vessel  :"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(99, 12)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(226, 21)
        Me.ComboBox7.TabIndex = 27
        Me.ComboBox8.ContextMenuStrip = Me.cxtDestination
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(99, 203)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(226, 21)
        Me.ComboBox8.TabIndex = 31
        Me.ComboBox9.ContextMenuStrip = Me.cxtPortUploading
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(99, 174)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(226, 21)
        Me.ComboBox9.TabIndex = 30
        Me.TextBox25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox25.ForeColor = System.Drawing.Color.Blue
        Me.TextBox25.Location = New System.Drawing.Point(466, 151)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(388, 41)
        Me.TextBox25.TabIndex = 36
        Me.TextBox26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox26.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox26.ForeColor = System.Drawing.Color.Blue
        Me.TextBox26.Location = New System.Drawing.Point(467, 224)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(387, 20)
        Me.TextBox26.TabIndex = 38
        Me.TextBox27.Enabled = False
        Me.TextBox27.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextBox27.ForeColor = System.Drawing.Color.Blue
        Me.TextBox27.Location = New System.Drawing.Point(99, 34)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(90, 20)
        Me.TextBox27.TabIndex = 6
        Me.DateTimePicker5.Location = New System.Drawing.Point(466, 66)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(228, 20)
        Me.DateTimePicker5.TabIndex = 33
        Me.DateTimePicker6.Location = New System.Drawing.Point(467, 198)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(228, 20)
        Me.DateTimePicker6.TabIndex = 37
        Me.DateTimePicker7.Location = New System.Drawing.Point(99, 111)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.Size = New System.Drawing.Size(227, 20)
        Me.DateTimePicker7.TabIndex = 28
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.dtpBookingCancelDate)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.txtBookingCancelCustomer)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.txtBookingCancelLog)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.cmdBookingCancelLog)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.Label117)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.Label116)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.cmdCancelBookingcancellog)
        Me.GroupBoxBookingCancelLog.Controls.Add(Me.Label115)
        Me.GroupBoxBookingCancelLog.Location = New System.Drawing.Point(107, 31)
        Me.GroupBoxBookingCancelLog.Name = "GroupBoxBookingCancelLog"
        Me.GroupBoxBookingCancelLog.Size = New System.Drawing.Size(262, 146)
        Me.GroupBoxBookingCancelLog.TabIndex = 288
        Me.GroupBoxBookingCancelLog.TabStop = False
        Me.GroupBoxBookingCancelLog.Text = "Confirm Booking Cancel"
        Me.GroupBoxBookingCancelLog.Visible = False
        Me.dtpBookingCancelDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBookingCancelDate.Location = New System.Drawing.Point(105, 80)
        Me.dtpBookingCancelDate.Name = "dtpBookingCancelDate"
        Me.dtpBookingCancelDate.Size = New System.Drawing.Size(146, 20)
        Me.dtpBookingCancelDate.TabIndex = 202
        Me.txtBookingCancelCustomer.Location = New System.Drawing.Point(83, 51)
        Me.txtBookingCancelCustomer.Name = "txtBookingCancelCustomer"
        Me.txtBookingCancelCustomer.Size = New System.Drawing.Size(168, 20)
        Me.txtBookingCancelCustomer.TabIndex = 201
        Me.txtBookingCancelLog.Location = New System.Drawing.Point(83, 25)
        Me.txtBookingCancelLog.Name = "txtBookingCancelLog"
        Me.txtBookingCancelLog.Size = New System.Drawing.Size(168, 20)
        Me.txtBookingCancelLog.TabIndex = 200
        Me.cmdBookingCancelLog.ForeColor = System.Drawing.Color.Maroon
        Me.cmdBookingCancelLog.Location = New System.Drawing.Point(87, 112)
        Me.cmdBookingCancelLog.Name = "cmdBookingCancelLog"
        Me.cmdBookingCancelLog.Size = New System.Drawing.Size(75, 23)
        Me.cmdBookingCancelLog.TabIndex = 203
        Me.cmdBookingCancelLog.Text = "&Ok"
        Me.cmdBookingCancelLog.UseVisualStyleBackColor = True
        Me.Label117.AutoSize = True
        Me.Label117.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label117.Location = New System.Drawing.Point(23, 84)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(78, 13)
        Me.Label117.TabIndex = 0
        Me.Label117.Text = "Date (Cancel) :"
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label116.Location = New System.Drawing.Point(24, 54)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(57, 13)
        Me.Label116.TabIndex = 0
        Me.Label116.Text = "Customer :"
        Me.cmdCancelBookingcancellog.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancelBookingcancellog.Location = New System.Drawing.Point(176, 112)
        Me.cmdCancelBookingcancellog.Name = "cmdCancelBookingcancellog"
        Me.cmdCancelBookingcancellog.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelBookingcancellog.TabIndex = 204
        Me.cmdCancelBookingcancellog.Text = "&Cancel"
        Me.cmdCancelBookingcancellog.UseVisualStyleBackColor = True
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label115.Location = New System.Drawing.Point(8, 29)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(72, 13)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "Booking No. :"
        Me.grpRestoreBooking.Controls.Add(Me.txtBookingRestoreNewo)
        Me.grpRestoreBooking.Controls.Add(Me.txtBookingRestoreOldNumber)
        Me.grpRestoreBooking.Controls.Add(Me.Label127)
        Me.grpRestoreBooking.Controls.Add(Me.cmdOkRestore)
        Me.grpRestoreBooking.Controls.Add(Me.Label129)
        Me.grpRestoreBooking.Controls.Add(Me.cmdCancelRestore)
        Me.grpRestoreBooking.Location = New System.Drawing.Point(382, 89)
        Me.grpRestoreBooking.Name = "grpRestoreBooking"
        Me.grpRestoreBooking.Size = New System.Drawing.Size(262, 108)
        Me.grpRestoreBooking.TabIndex = 288
        Me.grpRestoreBooking.TabStop = False
        Me.grpRestoreBooking.Text = "Restore booking"
        Me.grpRestoreBooking.Visible = False
        Me.txtBookingRestoreNewo.ContextMenuStrip = Me.ctxGetBookingNo
        Me.txtBookingRestoreNewo.Location = New System.Drawing.Point(102, 51)
        Me.txtBookingRestoreNewo.Name = "txtBookingRestoreNewo"
        Me.txtBookingRestoreNewo.Size = New System.Drawing.Size(149, 20)
        Me.txtBookingRestoreNewo.TabIndex = 301
        Me.ctxGetBookingNo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetBLNoToolStripMenuItem})
        Me.ctxGetBookingNo.Name = "ctxGetBLNo"
        Me.ctxGetBookingNo.Size = New System.Drawing.Size(159, 26)
        Me.GetBLNoToolStripMenuItem.Name = "GetBLNoToolStripMenuItem"
        Me.GetBLNoToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.GetBLNoToolStripMenuItem.Text = "Get Booking No"
        Me.txtBookingRestoreOldNumber.Location = New System.Drawing.Point(102, 25)
        Me.txtBookingRestoreOldNumber.Name = "txtBookingRestoreOldNumber"
        Me.txtBookingRestoreOldNumber.Size = New System.Drawing.Size(149, 20)
        Me.txtBookingRestoreOldNumber.TabIndex = 300
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label127.Location = New System.Drawing.Point(2, 55)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(101, 13)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = "Booking No. (new) :"
        Me.cmdOkRestore.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOkRestore.Location = New System.Drawing.Point(95, 80)
        Me.cmdOkRestore.Name = "cmdOkRestore"
        Me.cmdOkRestore.Size = New System.Drawing.Size(75, 23)
        Me.cmdOkRestore.TabIndex = 302
        Me.cmdOkRestore.Text = "&Ok"
        Me.cmdOkRestore.UseVisualStyleBackColor = True
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label129.Location = New System.Drawing.Point(7, 29)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(92, 13)
        Me.Label129.TabIndex = 0
        Me.Label129.Text = "Booking No.(old) :"
        Me.cmdCancelRestore.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancelRestore.Location = New System.Drawing.Point(176, 80)
        Me.cmdCancelRestore.Name = "cmdCancelRestore"
        Me.cmdCancelRestore.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelRestore.TabIndex = 303
        Me.cmdCancelRestore.Text = "&Cancel"
        Me.cmdCancelRestore.UseVisualStyleBackColor = True
        Me.grpCopyBooking.Controls.Add(Me.cmdGetBLNoCopy)
        Me.grpCopyBooking.Controls.Add(Me.Label124)
        Me.grpCopyBooking.Controls.Add(Me.Label123)
        Me.grpCopyBooking.Controls.Add(Me.cmdOkCopyBooking)
        Me.grpCopyBooking.Controls.Add(Me.cmdcancelcopybooking)
        Me.grpCopyBooking.Controls.Add(Me.txtBookingNoNew)
        Me.grpCopyBooking.Controls.Add(Me.txtBookingNoOld)
        Me.grpCopyBooking.Location = New System.Drawing.Point(405, 135)
        Me.grpCopyBooking.Name = "grpCopyBooking"
        Me.grpCopyBooking.Size = New System.Drawing.Size(353, 111)
        Me.grpCopyBooking.TabIndex = 289
        Me.grpCopyBooking.TabStop = False
        Me.grpCopyBooking.Text = "Copy"
        Me.grpCopyBooking.Visible = False
        Me.cmdGetBLNoCopy.Location = New System.Drawing.Point(264, 47)
        Me.cmdGetBLNoCopy.Name = "cmdGetBLNoCopy"
        Me.cmdGetBLNoCopy.Size = New System.Drawing.Size(75, 23)
        Me.cmdGetBLNoCopy.TabIndex = 8
        Me.cmdGetBLNoCopy.Text = "Get Bk No."
        Me.cmdGetBLNoCopy.UseVisualStyleBackColor = True
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label124.Location = New System.Drawing.Point(21, 27)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(62, 13)
        Me.Label124.TabIndex = 7
        Me.Label124.Text = "B. No. Old :"
        Me.Label123.AutoSize = True
        Me.Label123.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label123.Location = New System.Drawing.Point(15, 52)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(68, 13)
        Me.Label123.TabIndex = 7
        Me.Label123.Text = "B. No. New :"
        Me.cmdOkCopyBooking.Location = New System.Drawing.Point(101, 77)
        Me.cmdOkCopyBooking.Name = "cmdOkCopyBooking"
        Me.cmdOkCopyBooking.Size = New System.Drawing.Size(75, 23)
        Me.cmdOkCopyBooking.TabIndex = 402
        Me.cmdOkCopyBooking.Text = "OK"
        Me.cmdOkCopyBooking.UseVisualStyleBackColor = True
        Me.cmdcancelcopybooking.Location = New System.Drawing.Point(182, 77)
        Me.cmdcancelcopybooking.Name = "cmdcancelcopybooking"
        Me.cmdcancelcopybooking.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancelcopybooking.TabIndex = 403
        Me.cmdcancelcopybooking.Text = "Cancel"
        Me.cmdcancelcopybooking.UseVisualStyleBackColor = True
        Me.txtBookingNoNew.AcceptsReturn = True
        Me.txtBookingNoNew.Location = New System.Drawing.Point(86, 49)
        Me.txtBookingNoNew.Name = "txtBookingNoNew"
        Me.txtBookingNoNew.Size = New System.Drawing.Size(168, 20)
        Me.txtBookingNoNew.TabIndex = 401
        Me.txtBookingNoOld.Location = New System.Drawing.Point(86, 23)
        Me.txtBookingNoOld.Name = "txtBookingNoOld"
        Me.txtBookingNoOld.Size = New System.Drawing.Size(168, 20)
        Me.txtBookingNoOld.TabIndex = 400
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.dgdContianerOutboundNotify.AllowUserToAddRows = False
        Me.dgdContianerOutboundNotify.AllowUserToDeleteRows = False
        Me.dgdContianerOutboundNotify.AllowUserToOrderColumns = True
        Me.dgdContianerOutboundNotify.AllowUserToResizeColumns = False
        Me.dgdContianerOutboundNotify.AllowUserToResizeRows = False
        Me.dgdContianerOutboundNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdContianerOutboundNotify.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgdContianerOutboundNotify.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdContianerOutboundNotify.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Continued, Me.ContainerOutBoundNotifyId, Me.Customer_ID, Me.VesselID, Me.Market_ID, Me.Sale_ID, Me.order, Me.BookingNo, Me.fcllcl, Me.bkcarrier, Me.Type_, Me.FileNo, Me.ServiceContract, Me.Company, Me.Address, Me.Telephone, Me.Fax, Me.Email, Me.Shippingline, Me.Carrier, Me.voyno, Me.ETD, Me.ETA, Me.PortOfLoading, Me.PortOfUnLoading, Me.Destination, Me.quantity, Me.type, Me.Quantity1, Me.Type1, Me.Quantity2, Me.Type2, Me.GW, Me.Volumn, Me.Cold, Me.shipper, Me.Consignee, Me.notify, Me.sr, Me.BR, Me.MBL, Me.HBL, Me.Connvsl, Me.Voy, Me.ETDTS, Me.Ventilation, Me.Representative, Me.Commondity, Me.WeekOfYear1, Me.ServiceFeeder, Me.Market, Me.TruckCompany, Me.ReceiptContainer, Me.Capacity, Me.Slot, Me.Tranship, Me.VIA2, Me.VIA3, Me.VIA4, Me.GP20, Me.W20GP, Me.GP40, Me.W40GP, Me.HC40, Me.W40HC, Me.HC45, Me.W45HC, Me.RF20, Me.W20RF, Me.RF40, Me.W40RF, Me.RH40, Me.W40RH, Me.OT20, Me.W20OT, Me.OT40, Me.W40OT, Me.FR20, Me.W20FR, Me.FR40, Me.W40FR, Me.CBM, Me.WCBM, Me.SpecialEquipment, Me.LocalCargo, Me.EmptyMoving, Me.SOC, Me.TransiteCargo, Me.FOBCargo, Me.SlotExchange, Me.ShippingMarks, Me.descriptionOfGood, Me.MaxWMainPort, Me.MaxWLocal, Me.EmptyContainerPlace, Me.NgayCapCont, Me.PackingWay, Me.CustomsLiquiDate, Me.FullReturnContainerPlace, Me.Gio1, Me.AMPM1, Me.DateClosing1, Me.Gio2, Me.AMPM2, Me.DateClosing2, Me.GioBD, Me.AMPMBD, Me.BD, Me.FirstSendDate, Me.SecondSendDate, Me.ThirdSendDate, Me.limitedBooking, Me.ContactUs, Me.ReMarks, Me.SpecialRemarks, Me.SupplyOrderPlace, Me.PaymentTerm, Me.SaleCode, Me.SaleName, Me.BookingDate, Me.BookingPerson, Me.BC, Me.Delay, Me.lockOrder, Me.Approve, Me.cont1, Me.Seal1, Me.Cont2, Me.seal2, Me.Cont3, Me.Seal3, Me.Cont4, Me.Seal4, Me.Editable, Me.UserId, Me.UpdateTime})
        Me.dgdContianerOutboundNotify.ContextMenuStrip = Me.sentEmail
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdContianerOutboundNotify.DefaultCellStyle = DataGridViewCellStyle35
        Me.dgdContianerOutboundNotify.Location = New System.Drawing.Point(11, 54)
        Me.dgdContianerOutboundNotify.Name = "dgdContianerOutboundNotify"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdContianerOutboundNotify.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dgdContianerOutboundNotify.Size = New System.Drawing.Size(1005, 174)
        Me.dgdContianerOutboundNotify.TabIndex = 290
        Me.Continued.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        Me.ContainerOutBoundNotifyId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ContainerOutBoundNotifyId.DataPropertyName = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.HeaderText = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Name = "ContainerOutBoundNotifyId"
        Me.ContainerOutBoundNotifyId.Visible = False
        Me.Customer_ID.DataPropertyName = "Customer_ID"
    End Sub

End Class

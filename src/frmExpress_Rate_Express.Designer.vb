Partial Class frmExpress_Rate_Express
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExpress_Rate_Express))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtpercent5 = New System.Windows.Forms.TextBox
        Me.txtto5 = New System.Windows.Forms.TextBox
        Me.txtpercent4 = New System.Windows.Forms.TextBox
        Me.txtfrom5 = New System.Windows.Forms.TextBox
        Me.txtto4 = New System.Windows.Forms.TextBox
        Me.txtfrom4 = New System.Windows.Forms.TextBox
        Me.chk3 = New System.Windows.Forms.CheckBox
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtdongexcel3 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtRowPerEnd3 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtRowPer3 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtdongexcel2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtRowPerEnd2 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtRowPer2 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtdongexcel1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtRowPerEnd1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtRowPer1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRowDocEnd = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtRowDoc = New System.Windows.Forms.TextBox
        Me.txtpercent3 = New System.Windows.Forms.TextBox
        Me.txtto3 = New System.Windows.Forms.TextBox
        Me.txtfrom3 = New System.Windows.Forms.TextBox
        Me.TXTCodegiaBan = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkSell = New System.Windows.Forms.RadioButton
        Me.chkCostSell = New System.Windows.Forms.RadioButton
        Me.txtpercent2 = New System.Windows.Forms.TextBox
        Me.txtto2 = New System.Windows.Forms.TextBox
        Me.txtfrom2 = New System.Windows.Forms.TextBox
        Me.txtpercent1 = New System.Windows.Forms.TextBox
        Me.txtto1 = New System.Windows.Forms.TextBox
        Me.txtfrom1 = New System.Windows.Forms.TextBox
        Me.txtpercent = New System.Windows.Forms.TextBox
        Me.txtto = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.cboCurr = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDRowEnd = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDRow = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboPwD = New System.Windows.Forms.ComboBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSheetName = New System.Windows.Forms.TextBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdBrowser = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtRowEEnd = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtrowE = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtRowNDocEnd = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtRowNDoc = New System.Windows.Forms.TextBox
        Me.chk9 = New System.Windows.Forms.CheckBox
        Me.chk8 = New System.Windows.Forms.CheckBox
        Me.chk7 = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtdongexcel9 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtRowPerEnd9 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtRowPer9 = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtdongexcel8 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtRowPerEnd8 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtRowPer8 = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtdongexcel7 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtRowPerEnd7 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtRowPer7 = New System.Windows.Forms.TextBox
        Me.chk6 = New System.Windows.Forms.CheckBox
        Me.chk5 = New System.Windows.Forms.CheckBox
        Me.chk4 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtdongexcel6 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtRowPerEnd6 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtRowPer6 = New System.Windows.Forms.TextBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtdongexcel5 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtRowPerEnd5 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtRowPer5 = New System.Windows.Forms.TextBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtdongexcel4 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtRowPerEnd4 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtRowPer4 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtpercent11 = New System.Windows.Forms.TextBox
        Me.txtto11 = New System.Windows.Forms.TextBox
        Me.txtpercent10 = New System.Windows.Forms.TextBox
        Me.txtfrom11 = New System.Windows.Forms.TextBox
        Me.txtto10 = New System.Windows.Forms.TextBox
        Me.txtfrom10 = New System.Windows.Forms.TextBox
        Me.txtpercent9 = New System.Windows.Forms.TextBox
        Me.txtto9 = New System.Windows.Forms.TextBox
        Me.txtfrom9 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtpercent8 = New System.Windows.Forms.TextBox
        Me.txtto8 = New System.Windows.Forms.TextBox
        Me.txtpercent7 = New System.Windows.Forms.TextBox
        Me.txtfrom8 = New System.Windows.Forms.TextBox
        Me.txtto7 = New System.Windows.Forms.TextBox
        Me.txtfrom7 = New System.Windows.Forms.TextBox
        Me.txtpercent6 = New System.Windows.Forms.TextBox
        Me.txtto6 = New System.Windows.Forms.TextBox
        Me.txtfrom6 = New System.Windows.Forms.TextBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.prbExport = New System.Windows.Forms.ProgressBar
        Me.txtpercentE = New System.Windows.Forms.TextBox
        Me.txttoE = New System.Windows.Forms.TextBox
        Me.txtfromE = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.cbotile = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "(*.txt)|*.*"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 5000000
        Me.ToolTip1.AutoPopDelay = 50000000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 50
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(306, 248)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 16)
        Me.Label27.TabIndex = 414
        Me.Label27.Text = "Per 3 :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(305, 223)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 16)
        Me.Label26.TabIndex = 413
        Me.Label26.Text = "Per 2 :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(305, 194)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 16)
        Me.Label25.TabIndex = 412
        Me.Label25.Text = "Per 1 :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpercent5
        '
        Me.txtpercent5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent5.Location = New System.Drawing.Point(441, 245)
        Me.txtpercent5.Name = "txtpercent5"
        Me.txtpercent5.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent5.TabIndex = 410
        Me.txtpercent5.Text = "0"
        '
        'txtto5
        '
        Me.txtto5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto5.Location = New System.Drawing.Point(397, 245)
        Me.txtto5.Name = "txtto5"
        Me.txtto5.Size = New System.Drawing.Size(38, 20)
        Me.txtto5.TabIndex = 408
        Me.txtto5.Text = "0"
        '
        'txtpercent4
        '
        Me.txtpercent4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent4.Location = New System.Drawing.Point(441, 219)
        Me.txtpercent4.Name = "txtpercent4"
        Me.txtpercent4.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent4.TabIndex = 411
        Me.txtpercent4.Text = "0"
        '
        'txtfrom5
        '
        Me.txtfrom5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom5.Location = New System.Drawing.Point(353, 245)
        Me.txtfrom5.Name = "txtfrom5"
        Me.txtfrom5.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom5.TabIndex = 406
        Me.txtfrom5.Text = "0"
        '
        'txtto4
        '
        Me.txtto4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto4.Location = New System.Drawing.Point(397, 219)
        Me.txtto4.Name = "txtto4"
        Me.txtto4.Size = New System.Drawing.Size(38, 20)
        Me.txtto4.TabIndex = 409
        Me.txtto4.Text = "0"
        '
        'txtfrom4
        '
        Me.txtfrom4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom4.Location = New System.Drawing.Point(353, 219)
        Me.txtfrom4.Name = "txtfrom4"
        Me.txtfrom4.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom4.TabIndex = 407
        Me.txtfrom4.Text = "0"
        '
        'chk3
        '
        Me.chk3.AutoSize = True
        Me.chk3.Location = New System.Drawing.Point(782, 19)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(42, 17)
        Me.chk3.TabIndex = 405
        Me.chk3.Text = "Per"
        Me.chk3.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Location = New System.Drawing.Point(645, 19)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(42, 17)
        Me.chk2.TabIndex = 404
        Me.chk2.Text = "Per"
        Me.chk2.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Location = New System.Drawing.Point(511, 19)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(42, 17)
        Me.chk1.TabIndex = 403
        Me.chk1.Text = "Per"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.txtdongexcel3)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.txtRowPerEnd3)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txtRowPer3)
        Me.GroupBox5.Location = New System.Drawing.Point(782, 42)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(131, 110)
        Me.GroupBox5.TabIndex = 402
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Per. 3"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(3, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 16)
        Me.Label24.TabIndex = 320
        Me.Label24.Text = "Excel row :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel3
        '
        Me.txtdongexcel3.Location = New System.Drawing.Point(75, 71)
        Me.txtdongexcel3.Name = "txtdongexcel3"
        Me.txtdongexcel3.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel3.TabIndex = 319
        Me.txtdongexcel3.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(3, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 16)
        Me.Label20.TabIndex = 316
        Me.Label20.Text = "Kgs end :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd3
        '
        Me.txtRowPerEnd3.Location = New System.Drawing.Point(75, 45)
        Me.txtRowPerEnd3.Name = "txtRowPerEnd3"
        Me.txtRowPerEnd3.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd3.TabIndex = 315
        Me.txtRowPerEnd3.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(3, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 16)
        Me.Label21.TabIndex = 314
        Me.Label21.Text = "Kgs :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer3
        '
        Me.txtRowPer3.Location = New System.Drawing.Point(75, 19)
        Me.txtRowPer3.Name = "txtRowPer3"
        Me.txtRowPer3.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer3.TabIndex = 0
        Me.txtRowPer3.Text = "0"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtdongexcel2)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtRowPerEnd2)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtRowPer2)
        Me.GroupBox4.Location = New System.Drawing.Point(645, 42)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(133, 110)
        Me.GroupBox4.TabIndex = 401
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Per.2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(4, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 16)
        Me.Label23.TabIndex = 320
        Me.Label23.Text = "Excel row :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel2
        '
        Me.txtdongexcel2.Location = New System.Drawing.Point(76, 71)
        Me.txtdongexcel2.Name = "txtdongexcel2"
        Me.txtdongexcel2.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel2.TabIndex = 319
        Me.txtdongexcel2.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(4, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 16)
        Me.Label18.TabIndex = 316
        Me.Label18.Text = "Kgs end :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd2
        '
        Me.txtRowPerEnd2.Location = New System.Drawing.Point(76, 45)
        Me.txtRowPerEnd2.Name = "txtRowPerEnd2"
        Me.txtRowPerEnd2.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd2.TabIndex = 315
        Me.txtRowPerEnd2.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(4, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 16)
        Me.Label19.TabIndex = 314
        Me.Label19.Text = "Kgs :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer2
        '
        Me.txtRowPer2.Location = New System.Drawing.Point(76, 19)
        Me.txtRowPer2.Name = "txtRowPer2"
        Me.txtRowPer2.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer2.TabIndex = 0
        Me.txtRowPer2.Text = "0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txtdongexcel1)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtRowPerEnd1)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtRowPer1)
        Me.GroupBox3.Location = New System.Drawing.Point(511, 42)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(131, 110)
        Me.GroupBox3.TabIndex = 376
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Per. 1"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(2, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 16)
        Me.Label22.TabIndex = 318
        Me.Label22.Text = "Excel row :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel1
        '
        Me.txtdongexcel1.Location = New System.Drawing.Point(74, 71)
        Me.txtdongexcel1.Name = "txtdongexcel1"
        Me.txtdongexcel1.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel1.TabIndex = 317
        Me.txtdongexcel1.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(2, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 16)
        Me.Label13.TabIndex = 316
        Me.Label13.Text = "Kgs end :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd1
        '
        Me.txtRowPerEnd1.Location = New System.Drawing.Point(74, 45)
        Me.txtRowPerEnd1.Name = "txtRowPerEnd1"
        Me.txtRowPerEnd1.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd1.TabIndex = 315
        Me.txtRowPerEnd1.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(2, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 16)
        Me.Label17.TabIndex = 314
        Me.Label17.Text = "Kgs"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer1
        '
        Me.txtRowPer1.Location = New System.Drawing.Point(74, 19)
        Me.txtRowPer1.Name = "txtRowPer1"
        Me.txtRowPer1.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer1.TabIndex = 0
        Me.txtRowPer1.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtRowDocEnd)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtRowDoc)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 350)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 81)
        Me.GroupBox2.TabIndex = 374
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2- Excel-Doc."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(2, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 316
        Me.Label7.Text = "Row End :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowDocEnd
        '
        Me.txtRowDocEnd.Location = New System.Drawing.Point(74, 45)
        Me.txtRowDocEnd.Name = "txtRowDocEnd"
        Me.txtRowDocEnd.Size = New System.Drawing.Size(49, 20)
        Me.txtRowDocEnd.TabIndex = 315
        Me.txtRowDocEnd.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(2, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 16)
        Me.Label12.TabIndex = 314
        Me.Label12.Text = "Row :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowDoc
        '
        Me.txtRowDoc.Location = New System.Drawing.Point(74, 19)
        Me.txtRowDoc.Name = "txtRowDoc"
        Me.txtRowDoc.Size = New System.Drawing.Size(49, 20)
        Me.txtRowDoc.TabIndex = 0
        Me.txtRowDoc.Text = "0"
        '
        'txtpercent3
        '
        Me.txtpercent3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent3.Location = New System.Drawing.Point(441, 193)
        Me.txtpercent3.Name = "txtpercent3"
        Me.txtpercent3.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent3.TabIndex = 400
        Me.txtpercent3.Text = "0"
        '
        'txtto3
        '
        Me.txtto3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto3.Location = New System.Drawing.Point(397, 193)
        Me.txtto3.Name = "txtto3"
        Me.txtto3.Size = New System.Drawing.Size(38, 20)
        Me.txtto3.TabIndex = 399
        Me.txtto3.Text = "0"
        '
        'txtfrom3
        '
        Me.txtfrom3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom3.Location = New System.Drawing.Point(353, 193)
        Me.txtfrom3.Name = "txtfrom3"
        Me.txtfrom3.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom3.TabIndex = 398
        Me.txtfrom3.Text = "0"
        '
        'TXTCodegiaBan
        '
        Me.TXTCodegiaBan.Location = New System.Drawing.Point(61, 240)
        Me.TXTCodegiaBan.Name = "TXTCodegiaBan"
        Me.TXTCodegiaBan.Size = New System.Drawing.Size(239, 20)
        Me.TXTCodegiaBan.TabIndex = 397
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(0, 242)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 16)
        Me.Label11.TabIndex = 396
        Me.Label11.Text = "Selling :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSell
        '
        Me.chkSell.AutoSize = True
        Me.chkSell.Location = New System.Drawing.Point(194, 183)
        Me.chkSell.Name = "chkSell"
        Me.chkSell.Size = New System.Drawing.Size(82, 17)
        Me.chkSell.TabIndex = 395
        Me.chkSell.Text = "Selling price"
        Me.chkSell.UseVisualStyleBackColor = True
        '
        'chkCostSell
        '
        Me.chkCostSell.AutoSize = True
        Me.chkCostSell.Checked = True
        Me.chkCostSell.Location = New System.Drawing.Point(36, 183)
        Me.chkCostSell.Name = "chkCostSell"
        Me.chkCostSell.Size = New System.Drawing.Size(132, 17)
        Me.chkCostSell.TabIndex = 394
        Me.chkCostSell.TabStop = True
        Me.chkCostSell.Text = "Cost price-Selling price"
        Me.chkCostSell.UseVisualStyleBackColor = True
        '
        'txtpercent2
        '
        Me.txtpercent2.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtpercent2.Location = New System.Drawing.Point(441, 148)
        Me.txtpercent2.Name = "txtpercent2"
        Me.txtpercent2.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent2.TabIndex = 393
        Me.txtpercent2.Text = "1.1"
        '
        'txtto2
        '
        Me.txtto2.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtto2.Location = New System.Drawing.Point(397, 148)
        Me.txtto2.Name = "txtto2"
        Me.txtto2.Size = New System.Drawing.Size(38, 20)
        Me.txtto2.TabIndex = 392
        Me.txtto2.Text = "25"
        '
        'txtfrom2
        '
        Me.txtfrom2.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtfrom2.Location = New System.Drawing.Point(353, 148)
        Me.txtfrom2.Name = "txtfrom2"
        Me.txtfrom2.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom2.TabIndex = 391
        Me.txtfrom2.Text = "10.5"
        '
        'txtpercent1
        '
        Me.txtpercent1.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtpercent1.Location = New System.Drawing.Point(441, 124)
        Me.txtpercent1.Name = "txtpercent1"
        Me.txtpercent1.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent1.TabIndex = 390
        Me.txtpercent1.Text = "1.1"
        '
        'txtto1
        '
        Me.txtto1.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtto1.Location = New System.Drawing.Point(397, 124)
        Me.txtto1.Name = "txtto1"
        Me.txtto1.Size = New System.Drawing.Size(38, 20)
        Me.txtto1.TabIndex = 389
        Me.txtto1.Text = "10"
        '
        'txtfrom1
        '
        Me.txtfrom1.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtfrom1.Location = New System.Drawing.Point(353, 124)
        Me.txtfrom1.Name = "txtfrom1"
        Me.txtfrom1.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom1.TabIndex = 388
        Me.txtfrom1.Text = "5.5"
        '
        'txtpercent
        '
        Me.txtpercent.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtpercent.Location = New System.Drawing.Point(441, 100)
        Me.txtpercent.Name = "txtpercent"
        Me.txtpercent.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent.TabIndex = 387
        Me.txtpercent.Text = "1.1"
        '
        'txtto
        '
        Me.txtto.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtto.Location = New System.Drawing.Point(397, 100)
        Me.txtto.Name = "txtto"
        Me.txtto.Size = New System.Drawing.Size(38, 20)
        Me.txtto.TabIndex = 386
        Me.txtto.Text = "5"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(430, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 16)
        Me.Label10.TabIndex = 385
        Me.Label10.Text = "Percent"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(386, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 16)
        Me.Label9.TabIndex = 384
        Me.Label9.Text = "To "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(344, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 16)
        Me.Label8.TabIndex = 383
        Me.Label8.Text = "From "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFrom
        '
        Me.txtFrom.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtFrom.Location = New System.Drawing.Point(353, 100)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(38, 20)
        Me.txtFrom.TabIndex = 382
        Me.txtFrom.Text = "0.5"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(241, 437)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 381
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cboCurr
        '
        Me.cboCurr.FormattingEnabled = True
        Me.cboCurr.Items.AddRange(New Object() {"USD"})
        Me.cboCurr.Location = New System.Drawing.Point(248, 156)
        Me.cboCurr.Name = "cboCurr"
        Me.cboCurr.Size = New System.Drawing.Size(51, 21)
        Me.cboCurr.TabIndex = 380
        Me.cboCurr.Text = "USD"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(203, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 16)
        Me.Label16.TabIndex = 379
        Me.Label16.Text = "Curr. :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Export", "Import"})
        Me.cboType.Location = New System.Drawing.Point(103, 103)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(183, 21)
        Me.cboType.TabIndex = 378
        Me.cboType.Text = "Export"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(35, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 16)
        Me.Label15.TabIndex = 377
        Me.Label15.Text = "Type :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(35, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 375
        Me.Label14.Text = "Eff. Date :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(103, 157)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(94, 20)
        Me.DateTimePicker1.TabIndex = 373
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtDRowEnd)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtDRow)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 266)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 81)
        Me.GroupBox1.TabIndex = 372
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Excel"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(2, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 316
        Me.Label6.Text = "Row End :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDRowEnd
        '
        Me.txtDRowEnd.Location = New System.Drawing.Point(74, 45)
        Me.txtDRowEnd.Name = "txtDRowEnd"
        Me.txtDRowEnd.Size = New System.Drawing.Size(49, 20)
        Me.txtDRowEnd.TabIndex = 315
        Me.txtDRowEnd.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(2, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 16)
        Me.Label5.TabIndex = 314
        Me.Label5.Text = "Row :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDRow
        '
        Me.txtDRow.Location = New System.Drawing.Point(74, 19)
        Me.txtDRow.Name = "txtDRow"
        Me.txtDRow.Size = New System.Drawing.Size(49, 20)
        Me.txtDRow.TabIndex = 0
        Me.txtDRow.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(35, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 371
        Me.Label4.Text = "PWD"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPwD
        '
        Me.cboPwD.FormattingEnabled = True
        Me.cboPwD.Location = New System.Drawing.Point(103, 130)
        Me.cboPwD.Name = "cboPwD"
        Me.cboPwD.Size = New System.Drawing.Size(183, 21)
        Me.cboPwD.TabIndex = 370
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(61, 214)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(239, 20)
        Me.txtCode.TabIndex = 369
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(0, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 368
        Me.Label2.Text = "Cost :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 437)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 367
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(3, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 16)
        Me.Label3.TabIndex = 366
        Me.Label3.Text = "Sheet Name :"
        '
        'txtSheetName
        '
        Me.txtSheetName.Location = New System.Drawing.Point(103, 77)
        Me.txtSheetName.Name = "txtSheetName"
        Me.txtSheetName.Size = New System.Drawing.Size(183, 20)
        Me.txtSheetName.TabIndex = 365
        Me.txtSheetName.Text = "Sheet1"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(103, 51)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(107, 20)
        Me.txtFileName.TabIndex = 364
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(35, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 363
        Me.Label1.Text = "File .xls :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdBrowser
        '
        Me.cmdBrowser.ForeColor = System.Drawing.Color.Maroon
        Me.cmdBrowser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdBrowser.Location = New System.Drawing.Point(211, 49)
        Me.cmdBrowser.Name = "cmdBrowser"
        Me.cmdBrowser.Size = New System.Drawing.Size(75, 23)
        Me.cmdBrowser.TabIndex = 362
        Me.cmdBrowser.Text = "Browser..."
        Me.cmdBrowser.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.txtRowEEnd)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.txtrowE)
        Me.GroupBox6.Location = New System.Drawing.Point(137, 266)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(133, 81)
        Me.GroupBox6.TabIndex = 415
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "1- Excel-Economic"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(3, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 16)
        Me.Label28.TabIndex = 316
        Me.Label28.Text = "Row End :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowEEnd
        '
        Me.txtRowEEnd.Location = New System.Drawing.Point(75, 45)
        Me.txtRowEEnd.Name = "txtRowEEnd"
        Me.txtRowEEnd.Size = New System.Drawing.Size(49, 20)
        Me.txtRowEEnd.TabIndex = 315
        Me.txtRowEEnd.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(3, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 16)
        Me.Label29.TabIndex = 314
        Me.Label29.Text = "Row :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtrowE
        '
        Me.txtrowE.Location = New System.Drawing.Point(75, 19)
        Me.txtrowE.Name = "txtrowE"
        Me.txtrowE.Size = New System.Drawing.Size(49, 20)
        Me.txtrowE.TabIndex = 0
        Me.txtrowE.Text = "0"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.txtRowNDocEnd)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.txtRowNDoc)
        Me.GroupBox7.Location = New System.Drawing.Point(137, 350)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(133, 81)
        Me.GroupBox7.TabIndex = 375
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "3- Excel-N.Doc."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(2, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(68, 16)
        Me.Label30.TabIndex = 316
        Me.Label30.Text = "Row End :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowNDocEnd
        '
        Me.txtRowNDocEnd.Location = New System.Drawing.Point(74, 45)
        Me.txtRowNDocEnd.Name = "txtRowNDocEnd"
        Me.txtRowNDocEnd.Size = New System.Drawing.Size(49, 20)
        Me.txtRowNDocEnd.TabIndex = 315
        Me.txtRowNDocEnd.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(2, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 16)
        Me.Label31.TabIndex = 314
        Me.Label31.Text = "Row :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowNDoc
        '
        Me.txtRowNDoc.Location = New System.Drawing.Point(74, 19)
        Me.txtRowNDoc.Name = "txtRowNDoc"
        Me.txtRowNDoc.Size = New System.Drawing.Size(49, 20)
        Me.txtRowNDoc.TabIndex = 0
        Me.txtRowNDoc.Text = "0"
        '
        'chk9
        '
        Me.chk9.AutoSize = True
        Me.chk9.Location = New System.Drawing.Point(782, 302)
        Me.chk9.Name = "chk9"
        Me.chk9.Size = New System.Drawing.Size(42, 17)
        Me.chk9.TabIndex = 429
        Me.chk9.Text = "Per"
        Me.chk9.UseVisualStyleBackColor = True
        '
        'chk8
        '
        Me.chk8.AutoSize = True
        Me.chk8.Location = New System.Drawing.Point(645, 302)
        Me.chk8.Name = "chk8"
        Me.chk8.Size = New System.Drawing.Size(42, 17)
        Me.chk8.TabIndex = 428
        Me.chk8.Text = "Per"
        Me.chk8.UseVisualStyleBackColor = True
        '
        'chk7
        '
        Me.chk7.AutoSize = True
        Me.chk7.Location = New System.Drawing.Point(511, 302)
        Me.chk7.Name = "chk7"
        Me.chk7.Size = New System.Drawing.Size(42, 17)
        Me.chk7.TabIndex = 427
        Me.chk7.Text = "Per"
        Me.chk7.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label32)
        Me.GroupBox8.Controls.Add(Me.txtdongexcel9)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.txtRowPerEnd9)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Controls.Add(Me.txtRowPer9)
        Me.GroupBox8.Location = New System.Drawing.Point(782, 325)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(134, 110)
        Me.GroupBox8.TabIndex = 426
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Per. 9"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Navy
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(4, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 16)
        Me.Label32.TabIndex = 320
        Me.Label32.Text = "Excel row :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel9
        '
        Me.txtdongexcel9.Location = New System.Drawing.Point(76, 71)
        Me.txtdongexcel9.Name = "txtdongexcel9"
        Me.txtdongexcel9.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel9.TabIndex = 319
        Me.txtdongexcel9.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(4, 49)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(63, 16)
        Me.Label33.TabIndex = 316
        Me.Label33.Text = "Kgs end :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd9
        '
        Me.txtRowPerEnd9.Location = New System.Drawing.Point(76, 45)
        Me.txtRowPerEnd9.Name = "txtRowPerEnd9"
        Me.txtRowPerEnd9.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd9.TabIndex = 315
        Me.txtRowPerEnd9.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Navy
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(4, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 16)
        Me.Label34.TabIndex = 314
        Me.Label34.Text = "Kgs :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer9
        '
        Me.txtRowPer9.Location = New System.Drawing.Point(76, 19)
        Me.txtRowPer9.Name = "txtRowPer9"
        Me.txtRowPer9.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer9.TabIndex = 0
        Me.txtRowPer9.Text = "0"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.txtdongexcel8)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.txtRowPerEnd8)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.txtRowPer8)
        Me.GroupBox9.Location = New System.Drawing.Point(645, 325)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(130, 110)
        Me.GroupBox9.TabIndex = 425
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Per.8"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Navy
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(3, 75)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 16)
        Me.Label35.TabIndex = 320
        Me.Label35.Text = "Excel row :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel8
        '
        Me.txtdongexcel8.Location = New System.Drawing.Point(75, 71)
        Me.txtdongexcel8.Name = "txtdongexcel8"
        Me.txtdongexcel8.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel8.TabIndex = 319
        Me.txtdongexcel8.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Navy
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(3, 49)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 16)
        Me.Label36.TabIndex = 316
        Me.Label36.Text = "Kgs end :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd8
        '
        Me.txtRowPerEnd8.Location = New System.Drawing.Point(75, 45)
        Me.txtRowPerEnd8.Name = "txtRowPerEnd8"
        Me.txtRowPerEnd8.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd8.TabIndex = 315
        Me.txtRowPerEnd8.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Navy
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(3, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(37, 16)
        Me.Label37.TabIndex = 314
        Me.Label37.Text = "Kgs :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer8
        '
        Me.txtRowPer8.Location = New System.Drawing.Point(75, 19)
        Me.txtRowPer8.Name = "txtRowPer8"
        Me.txtRowPer8.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer8.TabIndex = 0
        Me.txtRowPer8.Text = "0"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.GroupBox10.Controls.Add(Me.txtdongexcel7)
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.GroupBox10.Controls.Add(Me.txtRowPerEnd7)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.txtRowPer7)
        Me.GroupBox10.Location = New System.Drawing.Point(511, 325)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(131, 110)
        Me.GroupBox10.TabIndex = 424
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Per. 7"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(1, 75)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 16)
        Me.Label38.TabIndex = 318
        Me.Label38.Text = "Excel row :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel7
        '
        Me.txtdongexcel7.Location = New System.Drawing.Point(73, 71)
        Me.txtdongexcel7.Name = "txtdongexcel7"
        Me.txtdongexcel7.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel7.TabIndex = 317
        Me.txtdongexcel7.Text = "0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(1, 49)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(63, 16)
        Me.Label39.TabIndex = 316
        Me.Label39.Text = "Kgs end :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd7
        '
        Me.txtRowPerEnd7.Location = New System.Drawing.Point(73, 45)
        Me.txtRowPerEnd7.Name = "txtRowPerEnd7"
        Me.txtRowPerEnd7.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd7.TabIndex = 315
        Me.txtRowPerEnd7.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(1, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(31, 16)
        Me.Label40.TabIndex = 314
        Me.Label40.Text = "Kgs"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer7
        '
        Me.txtRowPer7.Location = New System.Drawing.Point(73, 19)
        Me.txtRowPer7.Name = "txtRowPer7"
        Me.txtRowPer7.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer7.TabIndex = 0
        Me.txtRowPer7.Text = "0"
        '
        'chk6
        '
        Me.chk6.AutoSize = True
        Me.chk6.Location = New System.Drawing.Point(781, 161)
        Me.chk6.Name = "chk6"
        Me.chk6.Size = New System.Drawing.Size(42, 17)
        Me.chk6.TabIndex = 423
        Me.chk6.Text = "Per"
        Me.chk6.UseVisualStyleBackColor = True
        '
        'chk5
        '
        Me.chk5.AutoSize = True
        Me.chk5.Location = New System.Drawing.Point(645, 161)
        Me.chk5.Name = "chk5"
        Me.chk5.Size = New System.Drawing.Size(42, 17)
        Me.chk5.TabIndex = 422
        Me.chk5.Text = "Per"
        Me.chk5.UseVisualStyleBackColor = True
        '
        'chk4
        '
        Me.chk4.AutoSize = True
        Me.chk4.Location = New System.Drawing.Point(511, 161)
        Me.chk4.Name = "chk4"
        Me.chk4.Size = New System.Drawing.Size(42, 17)
        Me.chk4.TabIndex = 421
        Me.chk4.Text = "Per"
        Me.chk4.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.txtdongexcel6)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.txtRowPerEnd6)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.txtRowPer6)
        Me.GroupBox11.Location = New System.Drawing.Point(781, 184)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(128, 110)
        Me.GroupBox11.TabIndex = 420
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Per. 6"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(2, 75)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(71, 16)
        Me.Label41.TabIndex = 320
        Me.Label41.Text = "Excel row :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel6
        '
        Me.txtdongexcel6.Location = New System.Drawing.Point(74, 71)
        Me.txtdongexcel6.Name = "txtdongexcel6"
        Me.txtdongexcel6.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel6.TabIndex = 319
        Me.txtdongexcel6.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Navy
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(2, 49)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(63, 16)
        Me.Label42.TabIndex = 316
        Me.Label42.Text = "Kgs end :"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd6
        '
        Me.txtRowPerEnd6.Location = New System.Drawing.Point(74, 45)
        Me.txtRowPerEnd6.Name = "txtRowPerEnd6"
        Me.txtRowPerEnd6.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd6.TabIndex = 315
        Me.txtRowPerEnd6.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(2, 23)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 16)
        Me.Label43.TabIndex = 314
        Me.Label43.Text = "Kgs :"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer6
        '
        Me.txtRowPer6.Location = New System.Drawing.Point(74, 19)
        Me.txtRowPer6.Name = "txtRowPer6"
        Me.txtRowPer6.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer6.TabIndex = 0
        Me.txtRowPer6.Text = "0"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.txtdongexcel5)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.txtRowPerEnd5)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.txtRowPer5)
        Me.GroupBox12.Location = New System.Drawing.Point(645, 184)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(129, 110)
        Me.GroupBox12.TabIndex = 419
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Per.5"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Navy
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(1, 75)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(71, 16)
        Me.Label44.TabIndex = 320
        Me.Label44.Text = "Excel row :"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel5
        '
        Me.txtdongexcel5.Location = New System.Drawing.Point(73, 71)
        Me.txtdongexcel5.Name = "txtdongexcel5"
        Me.txtdongexcel5.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel5.TabIndex = 319
        Me.txtdongexcel5.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Navy
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(1, 49)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 16)
        Me.Label45.TabIndex = 316
        Me.Label45.Text = "Kgs end :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd5
        '
        Me.txtRowPerEnd5.Location = New System.Drawing.Point(73, 45)
        Me.txtRowPerEnd5.Name = "txtRowPerEnd5"
        Me.txtRowPerEnd5.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd5.TabIndex = 315
        Me.txtRowPerEnd5.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Navy
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(1, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(37, 16)
        Me.Label46.TabIndex = 314
        Me.Label46.Text = "Kgs :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer5
        '
        Me.txtRowPer5.Location = New System.Drawing.Point(73, 19)
        Me.txtRowPer5.Name = "txtRowPer5"
        Me.txtRowPer5.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer5.TabIndex = 0
        Me.txtRowPer5.Text = "0"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.txtdongexcel4)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.txtRowPerEnd4)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.txtRowPer4)
        Me.GroupBox13.Location = New System.Drawing.Point(511, 184)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(131, 110)
        Me.GroupBox13.TabIndex = 418
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Per. 4"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Navy
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(3, 75)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(71, 16)
        Me.Label47.TabIndex = 318
        Me.Label47.Text = "Excel row :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdongexcel4
        '
        Me.txtdongexcel4.Location = New System.Drawing.Point(75, 71)
        Me.txtdongexcel4.Name = "txtdongexcel4"
        Me.txtdongexcel4.Size = New System.Drawing.Size(49, 20)
        Me.txtdongexcel4.TabIndex = 317
        Me.txtdongexcel4.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Navy
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(3, 49)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 16)
        Me.Label48.TabIndex = 316
        Me.Label48.Text = "Kgs end :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPerEnd4
        '
        Me.txtRowPerEnd4.Location = New System.Drawing.Point(75, 45)
        Me.txtRowPerEnd4.Name = "txtRowPerEnd4"
        Me.txtRowPerEnd4.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPerEnd4.TabIndex = 315
        Me.txtRowPerEnd4.Text = "0"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Navy
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(3, 23)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 16)
        Me.Label49.TabIndex = 314
        Me.Label49.Text = "Kgs"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRowPer4
        '
        Me.txtRowPer4.Location = New System.Drawing.Point(75, 19)
        Me.txtRowPer4.Name = "txtRowPer4"
        Me.txtRowPer4.Size = New System.Drawing.Size(49, 20)
        Me.txtRowPer4.TabIndex = 0
        Me.txtRowPer4.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Navy
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(306, 404)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 16)
        Me.Label50.TabIndex = 465
        Me.Label50.Text = "Per 9 :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Navy
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(305, 379)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(45, 16)
        Me.Label51.TabIndex = 464
        Me.Label51.Text = "Per 8 :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Navy
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(305, 350)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 16)
        Me.Label52.TabIndex = 463
        Me.Label52.Text = "Per 7 :"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpercent11
        '
        Me.txtpercent11.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent11.Location = New System.Drawing.Point(441, 401)
        Me.txtpercent11.Name = "txtpercent11"
        Me.txtpercent11.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent11.TabIndex = 461
        Me.txtpercent11.Text = "0"
        '
        'txtto11
        '
        Me.txtto11.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto11.Location = New System.Drawing.Point(397, 401)
        Me.txtto11.Name = "txtto11"
        Me.txtto11.Size = New System.Drawing.Size(38, 20)
        Me.txtto11.TabIndex = 459
        Me.txtto11.Text = "0"
        '
        'txtpercent10
        '
        Me.txtpercent10.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent10.Location = New System.Drawing.Point(441, 375)
        Me.txtpercent10.Name = "txtpercent10"
        Me.txtpercent10.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent10.TabIndex = 462
        Me.txtpercent10.Text = "0"
        '
        'txtfrom11
        '
        Me.txtfrom11.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom11.Location = New System.Drawing.Point(353, 401)
        Me.txtfrom11.Name = "txtfrom11"
        Me.txtfrom11.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom11.TabIndex = 457
        Me.txtfrom11.Text = "0"
        '
        'txtto10
        '
        Me.txtto10.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto10.Location = New System.Drawing.Point(397, 375)
        Me.txtto10.Name = "txtto10"
        Me.txtto10.Size = New System.Drawing.Size(38, 20)
        Me.txtto10.TabIndex = 460
        Me.txtto10.Text = "0"
        '
        'txtfrom10
        '
        Me.txtfrom10.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom10.Location = New System.Drawing.Point(353, 375)
        Me.txtfrom10.Name = "txtfrom10"
        Me.txtfrom10.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom10.TabIndex = 458
        Me.txtfrom10.Text = "0"
        '
        'txtpercent9
        '
        Me.txtpercent9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent9.Location = New System.Drawing.Point(441, 349)
        Me.txtpercent9.Name = "txtpercent9"
        Me.txtpercent9.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent9.TabIndex = 456
        Me.txtpercent9.Text = "0"
        '
        'txtto9
        '
        Me.txtto9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto9.Location = New System.Drawing.Point(397, 349)
        Me.txtto9.Name = "txtto9"
        Me.txtto9.Size = New System.Drawing.Size(38, 20)
        Me.txtto9.TabIndex = 455
        Me.txtto9.Text = "0"
        '
        'txtfrom9
        '
        Me.txtfrom9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom9.Location = New System.Drawing.Point(353, 349)
        Me.txtfrom9.Name = "txtfrom9"
        Me.txtfrom9.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom9.TabIndex = 454
        Me.txtfrom9.Text = "0"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Navy
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(306, 326)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(45, 16)
        Me.Label53.TabIndex = 453
        Me.Label53.Text = "Per 6 :"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Navy
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(305, 301)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 16)
        Me.Label54.TabIndex = 452
        Me.Label54.Text = "Per 5 :"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Navy
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(305, 272)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(45, 16)
        Me.Label55.TabIndex = 451
        Me.Label55.Text = "Per 4 :"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpercent8
        '
        Me.txtpercent8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent8.Location = New System.Drawing.Point(441, 323)
        Me.txtpercent8.Name = "txtpercent8"
        Me.txtpercent8.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent8.TabIndex = 449
        Me.txtpercent8.Text = "0"
        '
        'txtto8
        '
        Me.txtto8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto8.Location = New System.Drawing.Point(397, 323)
        Me.txtto8.Name = "txtto8"
        Me.txtto8.Size = New System.Drawing.Size(38, 20)
        Me.txtto8.TabIndex = 447
        Me.txtto8.Text = "0"
        '
        'txtpercent7
        '
        Me.txtpercent7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent7.Location = New System.Drawing.Point(441, 297)
        Me.txtpercent7.Name = "txtpercent7"
        Me.txtpercent7.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent7.TabIndex = 450
        Me.txtpercent7.Text = "0"
        '
        'txtfrom8
        '
        Me.txtfrom8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom8.Location = New System.Drawing.Point(353, 323)
        Me.txtfrom8.Name = "txtfrom8"
        Me.txtfrom8.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom8.TabIndex = 445
        Me.txtfrom8.Text = "0"
        '
        'txtto7
        '
        Me.txtto7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto7.Location = New System.Drawing.Point(397, 297)
        Me.txtto7.Name = "txtto7"
        Me.txtto7.Size = New System.Drawing.Size(38, 20)
        Me.txtto7.TabIndex = 448
        Me.txtto7.Text = "0"
        '
        'txtfrom7
        '
        Me.txtfrom7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom7.Location = New System.Drawing.Point(353, 297)
        Me.txtfrom7.Name = "txtfrom7"
        Me.txtfrom7.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom7.TabIndex = 446
        Me.txtfrom7.Text = "0"
        '
        'txtpercent6
        '
        Me.txtpercent6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtpercent6.Location = New System.Drawing.Point(441, 271)
        Me.txtpercent6.Name = "txtpercent6"
        Me.txtpercent6.Size = New System.Drawing.Size(38, 20)
        Me.txtpercent6.TabIndex = 444
        Me.txtpercent6.Text = "0"
        '
        'txtto6
        '
        Me.txtto6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtto6.Location = New System.Drawing.Point(397, 271)
        Me.txtto6.Name = "txtto6"
        Me.txtto6.Size = New System.Drawing.Size(38, 20)
        Me.txtto6.TabIndex = 443
        Me.txtto6.Text = "0"
        '
        'txtfrom6
        '
        Me.txtfrom6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtfrom6.Location = New System.Drawing.Point(353, 271)
        Me.txtfrom6.Name = "txtfrom6"
        Me.txtfrom6.Size = New System.Drawing.Size(38, 20)
        Me.txtfrom6.TabIndex = 442
        Me.txtfrom6.Text = "0"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.prbExport)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox14.Location = New System.Drawing.Point(473, 364)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(443, 71)
        Me.GroupBox14.TabIndex = 466
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Please wait import"
        Me.GroupBox14.Visible = False
        '
        'prbExport
        '
        Me.prbExport.Location = New System.Drawing.Point(17, 34)
        Me.prbExport.Name = "prbExport"
        Me.prbExport.Size = New System.Drawing.Size(420, 20)
        Me.prbExport.TabIndex = 0
        '
        'txtpercentE
        '
        Me.txtpercentE.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtpercentE.Location = New System.Drawing.Point(441, 74)
        Me.txtpercentE.Name = "txtpercentE"
        Me.txtpercentE.Size = New System.Drawing.Size(38, 20)
        Me.txtpercentE.TabIndex = 469
        Me.txtpercentE.Text = "1.1"
        '
        'txttoE
        '
        Me.txttoE.BackColor = System.Drawing.Color.LavenderBlush
        Me.txttoE.Location = New System.Drawing.Point(397, 74)
        Me.txttoE.Name = "txttoE"
        Me.txttoE.Size = New System.Drawing.Size(38, 20)
        Me.txttoE.TabIndex = 468
        Me.txttoE.Text = "5"
        '
        'txtfromE
        '
        Me.txtfromE.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtfromE.Location = New System.Drawing.Point(353, 74)
        Me.txtfromE.Name = "txtfromE"
        Me.txtfromE.Size = New System.Drawing.Size(38, 20)
        Me.txtfromE.TabIndex = 467
        Me.txtfromE.Text = "0.5"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Navy
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(35, 23)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(40, 16)
        Me.Label56.TabIndex = 471
        Me.Label56.Text = "Tỉ lệ :"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbotile
        '
        Me.cbotile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotile.FormattingEnabled = True
        Me.cbotile.Location = New System.Drawing.Point(103, 22)
        Me.cbotile.Name = "cbotile"
        Me.cbotile.Size = New System.Drawing.Size(332, 21)
        Me.cbotile.TabIndex = 470
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(79, 436)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 472
        Me.Button3.Text = "Save tỉ lệ"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(441, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(58, 23)
        Me.Button4.TabIndex = 473
        Me.Button4.Text = "get.."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'frmExpress_Rate_Express
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(923, 471)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.cbotile)
        Me.Controls.Add(Me.txtpercentE)
        Me.Controls.Add(Me.txttoE)
        Me.Controls.Add(Me.txtfromE)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.txtpercent11)
        Me.Controls.Add(Me.txtto11)
        Me.Controls.Add(Me.txtpercent10)
        Me.Controls.Add(Me.txtfrom11)
        Me.Controls.Add(Me.txtto10)
        Me.Controls.Add(Me.txtfrom10)
        Me.Controls.Add(Me.txtpercent9)
        Me.Controls.Add(Me.txtto9)
        Me.Controls.Add(Me.txtfrom9)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.txtpercent8)
        Me.Controls.Add(Me.txtto8)
        Me.Controls.Add(Me.txtpercent7)
        Me.Controls.Add(Me.txtfrom8)
        Me.Controls.Add(Me.txtto7)
        Me.Controls.Add(Me.txtfrom7)
        Me.Controls.Add(Me.txtpercent6)
        Me.Controls.Add(Me.txtto6)
        Me.Controls.Add(Me.txtfrom6)
        Me.Controls.Add(Me.chk9)
        Me.Controls.Add(Me.chk8)
        Me.Controls.Add(Me.chk7)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.chk6)
        Me.Controls.Add(Me.chk5)
        Me.Controls.Add(Me.chk4)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtpercent5)
        Me.Controls.Add(Me.txtto5)
        Me.Controls.Add(Me.txtpercent4)
        Me.Controls.Add(Me.txtfrom5)
        Me.Controls.Add(Me.txtto4)
        Me.Controls.Add(Me.txtfrom4)
        Me.Controls.Add(Me.chk3)
        Me.Controls.Add(Me.chk2)
        Me.Controls.Add(Me.chk1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtpercent3)
        Me.Controls.Add(Me.txtto3)
        Me.Controls.Add(Me.txtfrom3)
        Me.Controls.Add(Me.TXTCodegiaBan)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.chkSell)
        Me.Controls.Add(Me.chkCostSell)
        Me.Controls.Add(Me.txtpercent2)
        Me.Controls.Add(Me.txtto2)
        Me.Controls.Add(Me.txtfrom2)
        Me.Controls.Add(Me.txtpercent1)
        Me.Controls.Add(Me.txtto1)
        Me.Controls.Add(Me.txtfrom1)
        Me.Controls.Add(Me.txtpercent)
        Me.Controls.Add(Me.txtto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cboCurr)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboPwD)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSheetName)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdBrowser)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExpress_Rate_Express"
        Me.Text = "Economy Rates"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

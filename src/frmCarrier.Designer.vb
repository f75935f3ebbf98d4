<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarrier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCarrier))
        Me.dgdPort = New System.Windows.Forms.DataGridView
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.txtCarrier = New System.Windows.Forms.TextBox
        Me.txtPIC = New System.Windows.Forms.TextBox
        Me.txtpic2 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtemail3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtpos3 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtpic3 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Txtemail2 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtpos2 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtemail1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtpos1 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtpic1 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtemail = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPOS = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdFind = New System.Windows.Forms.Button
        Me.ShippingLineID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PIC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PIC1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POS1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PIC2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POS2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PIC3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POS3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUpdate.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.BackgroundColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ShippingLineID, Me.Carrier, Me.Address, Me.Tel, Me.Fax, Me.PIC, Me.POS, Me.Email, Me.PIC1, Me.POS1, Me.Email1, Me.PIC2, Me.POS2, Me.Email2, Me.PIC3, Me.POS3, Me.Email3, Me.Remarks, Me.continued})
        Me.dgdPort.Location = New System.Drawing.Point(23, 57)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(986, 234)
        Me.dgdPort.TabIndex = 29
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(23, 31)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 24)
        Me.cboFind.TabIndex = 28
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.txtCarrier)
        Me.fraUpdate.Controls.Add(Me.txtPIC)
        Me.fraUpdate.Controls.Add(Me.txtpic2)
        Me.fraUpdate.Controls.Add(Me.Label31)
        Me.fraUpdate.Controls.Add(Me.txtemail3)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.txtpos3)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.txtpic3)
        Me.fraUpdate.Controls.Add(Me.Label24)
        Me.fraUpdate.Controls.Add(Me.Txtemail2)
        Me.fraUpdate.Controls.Add(Me.Label28)
        Me.fraUpdate.Controls.Add(Me.txtpos2)
        Me.fraUpdate.Controls.Add(Me.Label37)
        Me.fraUpdate.Controls.Add(Me.Label39)
        Me.fraUpdate.Controls.Add(Me.txtemail1)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.txtTel)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txtFax)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.GroupBox2)
        Me.fraUpdate.Controls.Add(Me.txtpos1)
        Me.fraUpdate.Controls.Add(Me.Label26)
        Me.fraUpdate.Controls.Add(Me.txtpic1)
        Me.fraUpdate.Controls.Add(Me.Label22)
        Me.fraUpdate.Controls.Add(Me.txtemail)
        Me.fraUpdate.Controls.Add(Me.Label18)
        Me.fraUpdate.Controls.Add(Me.txtPOS)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.txtAddress)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(23, 297)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(986, 371)
        Me.fraUpdate.TabIndex = 27
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'txtCarrier
        '
        Me.txtCarrier.AcceptsReturn = True
        Me.txtCarrier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCarrier.BackColor = System.Drawing.Color.White
        Me.txtCarrier.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCarrier.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCarrier.ForeColor = System.Drawing.Color.Blue
        Me.txtCarrier.Location = New System.Drawing.Point(110, 11)
        Me.txtCarrier.MaxLength = 200
        Me.txtCarrier.Name = "txtCarrier"
        Me.txtCarrier.Size = New System.Drawing.Size(843, 25)
        Me.txtCarrier.TabIndex = 0
        '
        'txtPIC
        '
        Me.txtPIC.AcceptsReturn = True
        Me.txtPIC.BackColor = System.Drawing.Color.White
        Me.txtPIC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPIC.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIC.ForeColor = System.Drawing.Color.Blue
        Me.txtPIC.Location = New System.Drawing.Point(108, 107)
        Me.txtPIC.MaxLength = 200
        Me.txtPIC.Name = "txtPIC"
        Me.txtPIC.Size = New System.Drawing.Size(411, 25)
        Me.txtPIC.TabIndex = 4
        '
        'txtpic2
        '
        Me.txtpic2.AcceptsReturn = True
        Me.txtpic2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpic2.BackColor = System.Drawing.Color.White
        Me.txtpic2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpic2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpic2.ForeColor = System.Drawing.Color.Blue
        Me.txtpic2.Location = New System.Drawing.Point(591, 105)
        Me.txtpic2.MaxLength = 200
        Me.txtpic2.Name = "txtpic2"
        Me.txtpic2.Size = New System.Drawing.Size(362, 25)
        Me.txtpic2.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(46, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 13)
        Me.Label31.TabIndex = 373
        Me.Label31.Text = "Suppliers :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtemail3
        '
        Me.txtemail3.AcceptsReturn = True
        Me.txtemail3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtemail3.BackColor = System.Drawing.Color.White
        Me.txtemail3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtemail3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail3.ForeColor = System.Drawing.Color.Blue
        Me.txtemail3.Location = New System.Drawing.Point(591, 252)
        Me.txtemail3.MaxLength = 200
        Me.txtemail3.Name = "txtemail3"
        Me.txtemail3.Size = New System.Drawing.Size(362, 25)
        Me.txtemail3.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(540, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 370
        Me.Label8.Text = "Email3 :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpos3
        '
        Me.txtpos3.AcceptsReturn = True
        Me.txtpos3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpos3.BackColor = System.Drawing.Color.White
        Me.txtpos3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpos3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpos3.ForeColor = System.Drawing.Color.Blue
        Me.txtpos3.Location = New System.Drawing.Point(591, 223)
        Me.txtpos3.MaxLength = 200
        Me.txtpos3.Name = "txtpos3"
        Me.txtpos3.Size = New System.Drawing.Size(362, 25)
        Me.txtpos3.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(540, 226)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 367
        Me.Label20.Text = "POS3 :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpic3
        '
        Me.txtpic3.AcceptsReturn = True
        Me.txtpic3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpic3.BackColor = System.Drawing.Color.White
        Me.txtpic3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpic3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpic3.ForeColor = System.Drawing.Color.Blue
        Me.txtpic3.Location = New System.Drawing.Point(591, 193)
        Me.txtpic3.MaxLength = 200
        Me.txtpic3.Name = "txtpic3"
        Me.txtpic3.Size = New System.Drawing.Size(362, 25)
        Me.txtpic3.TabIndex = 13
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(540, 196)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 364
        Me.Label24.Text = "PIC3 :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txtemail2
        '
        Me.Txtemail2.AcceptsReturn = True
        Me.Txtemail2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txtemail2.BackColor = System.Drawing.Color.White
        Me.Txtemail2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtemail2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtemail2.ForeColor = System.Drawing.Color.Blue
        Me.Txtemail2.Location = New System.Drawing.Point(591, 164)
        Me.Txtemail2.MaxLength = 200
        Me.Txtemail2.Name = "Txtemail2"
        Me.Txtemail2.Size = New System.Drawing.Size(362, 25)
        Me.Txtemail2.TabIndex = 12
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(540, 167)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 13)
        Me.Label28.TabIndex = 361
        Me.Label28.Text = "Email2 :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpos2
        '
        Me.txtpos2.AcceptsReturn = True
        Me.txtpos2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpos2.BackColor = System.Drawing.Color.White
        Me.txtpos2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpos2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpos2.ForeColor = System.Drawing.Color.Blue
        Me.txtpos2.Location = New System.Drawing.Point(591, 134)
        Me.txtpos2.MaxLength = 200
        Me.txtpos2.Name = "txtpos2"
        Me.txtpos2.Size = New System.Drawing.Size(362, 25)
        Me.txtpos2.TabIndex = 11
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(540, 137)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(41, 13)
        Me.Label37.TabIndex = 358
        Me.Label37.Text = "POS2 :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(540, 108)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 13)
        Me.Label39.TabIndex = 355
        Me.Label39.Text = "PIC2 :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtemail1
        '
        Me.txtemail1.AcceptsReturn = True
        Me.txtemail1.BackColor = System.Drawing.Color.White
        Me.txtemail1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtemail1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail1.ForeColor = System.Drawing.Color.Blue
        Me.txtemail1.Location = New System.Drawing.Point(108, 254)
        Me.txtemail1.MaxLength = 200
        Me.txtemail1.Name = "txtemail1"
        Me.txtemail1.Size = New System.Drawing.Size(411, 25)
        Me.txtemail1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(47, 257)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 353
        Me.Label2.Text = "Email1 :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel
        '
        Me.txtTel.AcceptsReturn = True
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.ForeColor = System.Drawing.Color.Blue
        Me.txtTel.Location = New System.Drawing.Point(110, 64)
        Me.txtTel.MaxLength = 200
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(409, 25)
        Me.txtTel.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(46, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 13)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "Tel :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFax
        '
        Me.txtFax.AcceptsReturn = True
        Me.txtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFax.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.Blue
        Me.txtFax.Location = New System.Drawing.Point(591, 64)
        Me.txtFax.MaxLength = 200
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(362, 25)
        Me.txtFax.TabIndex = 3
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtremarks.BackColor = System.Drawing.Color.White
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(108, 312)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(845, 25)
        Me.txtremarks.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(46, 318)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Remarks :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(1, 309)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1040, 3)
        Me.GroupBox2.TabIndex = 309
        Me.GroupBox2.TabStop = False
        '
        'txtpos1
        '
        Me.txtpos1.AcceptsReturn = True
        Me.txtpos1.BackColor = System.Drawing.Color.White
        Me.txtpos1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpos1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpos1.ForeColor = System.Drawing.Color.Blue
        Me.txtpos1.Location = New System.Drawing.Point(108, 225)
        Me.txtpos1.MaxLength = 200
        Me.txtpos1.Name = "txtpos1"
        Me.txtpos1.Size = New System.Drawing.Size(411, 25)
        Me.txtpos1.TabIndex = 8
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(47, 228)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 13)
        Me.Label26.TabIndex = 331
        Me.Label26.Text = "POS1 :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpic1
        '
        Me.txtpic1.AcceptsReturn = True
        Me.txtpic1.BackColor = System.Drawing.Color.White
        Me.txtpic1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpic1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpic1.ForeColor = System.Drawing.Color.Blue
        Me.txtpic1.Location = New System.Drawing.Point(108, 195)
        Me.txtpic1.MaxLength = 200
        Me.txtpic1.Name = "txtpic1"
        Me.txtpic1.Size = New System.Drawing.Size(411, 25)
        Me.txtpic1.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(47, 198)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 325
        Me.Label22.Text = "PIC1 :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtemail
        '
        Me.txtemail.AcceptsReturn = True
        Me.txtemail.BackColor = System.Drawing.Color.White
        Me.txtemail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtemail.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.ForeColor = System.Drawing.Color.Blue
        Me.txtemail.Location = New System.Drawing.Point(108, 166)
        Me.txtemail.MaxLength = 200
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(411, 25)
        Me.txtemail.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(47, 169)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 319
        Me.Label18.Text = "Email :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPOS
        '
        Me.txtPOS.AcceptsReturn = True
        Me.txtPOS.BackColor = System.Drawing.Color.White
        Me.txtPOS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOS.ForeColor = System.Drawing.Color.Blue
        Me.txtPOS.Location = New System.Drawing.Point(108, 136)
        Me.txtPOS.MaxLength = 200
        Me.txtPOS.Name = "txtPOS"
        Me.txtPOS.Size = New System.Drawing.Size(411, 25)
        Me.txtPOS.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(47, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 313
        Me.Label6.Text = "POS :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(1, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1040, 3)
        Me.GroupBox1.TabIndex = 308
        Me.GroupBox1.TabStop = False
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = True
        Me.txtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Blue
        Me.txtAddress.Location = New System.Drawing.Point(110, 38)
        Me.txtAddress.MaxLength = 200
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(843, 25)
        Me.txtAddress.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(47, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 306
        Me.Label4.Text = "PIC :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(540, 70)
        Me.lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        Me.lblPortOfUnLoading.Size = New System.Drawing.Size(30, 13)
        Me.lblPortOfUnLoading.TabIndex = 292
        Me.lblPortOfUnLoading.Text = "Fax :"
        Me.lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(46, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 13)
        Me.Label17.TabIndex = 290
        Me.Label17.Text = "Address :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(107, 339)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(190, 339)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 18
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(144, 33)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(464, 22)
        Me.txtPort.TabIndex = 26
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip.TabIndex = 25
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuSearch
        '
        Me.smnuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(54, 20)
        Me.smnuSearch.Text = "Search"
        '
        'smnuAdd
        '
        Me.smnuAdd.AutoToolTip = True
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        Me.smnuAdd.ToolTipText = "Thêm"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "&Edit"
        Me.smnuEdit.ToolTipText = "Sửa"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(614, 33)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 30
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'ShippingLineID
        '
        Me.ShippingLineID.DataPropertyName = "ShippingLineID"
        Me.ShippingLineID.HeaderText = "ShippingLineID"
        Me.ShippingLineID.Name = "ShippingLineID"
        Me.ShippingLineID.Visible = False
        '
        'Carrier
        '
        Me.Carrier.DataPropertyName = "ShippingLine"
        Me.Carrier.HeaderText = "Suppliers"
        Me.Carrier.Name = "Carrier"
        '
        'Address
        '
        Me.Address.DataPropertyName = "Address"
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        '
        'Tel
        '
        Me.Tel.DataPropertyName = "Tel"
        Me.Tel.HeaderText = "Tel"
        Me.Tel.Name = "Tel"
        '
        'Fax
        '
        Me.Fax.DataPropertyName = "Fax"
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        '
        'PIC
        '
        Me.PIC.DataPropertyName = "PIC"
        Me.PIC.HeaderText = "PIC"
        Me.PIC.Name = "PIC"
        '
        'POS
        '
        Me.POS.DataPropertyName = "POS"
        Me.POS.HeaderText = "POS"
        Me.POS.Name = "POS"
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        '
        'PIC1
        '
        Me.PIC1.DataPropertyName = "PIC1"
        Me.PIC1.HeaderText = "PIC1"
        Me.PIC1.Name = "PIC1"
        '
        'POS1
        '
        Me.POS1.DataPropertyName = "POS1"
        Me.POS1.HeaderText = "POS1"
        Me.POS1.Name = "POS1"
        '
        'Email1
        '
        Me.Email1.DataPropertyName = "Email1"
        Me.Email1.HeaderText = "Email1"
        Me.Email1.Name = "Email1"
        '
        'PIC2
        '
        Me.PIC2.DataPropertyName = "PIC2"
        Me.PIC2.HeaderText = "PIC2"
        Me.PIC2.Name = "PIC2"
        '
        'POS2
        '
        Me.POS2.DataPropertyName = "POS2"
        Me.POS2.HeaderText = "POS2"
        Me.POS2.Name = "POS2"
        '
        'Email2
        '
        Me.Email2.DataPropertyName = "Email2"
        Me.Email2.HeaderText = "Email2"
        Me.Email2.Name = "Email2"
        '
        'PIC3
        '
        Me.PIC3.DataPropertyName = "PIC3"
        Me.PIC3.HeaderText = "PIC3"
        Me.PIC3.Name = "PIC3"
        '
        'POS3
        '
        Me.POS3.DataPropertyName = "POS3"
        Me.POS3.HeaderText = "POS3"
        Me.POS3.Name = "POS3"
        '
        'Email3
        '
        Me.Email3.DataPropertyName = "email3"
        Me.Email3.HeaderText = "Email3"
        Me.Email3.Name = "Email3"
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'continued
        '
        Me.continued.DataPropertyName = "continued"
        Me.continued.HeaderText = "continued"
        Me.continued.Name = "continued"
        Me.continued.Visible = False
        '
        'frmCarrier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 679)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCarrier"
        Me.Text = "List of Suppliers"
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgdPort As System.Windows.Forms.DataGridView
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents txtPIC As System.Windows.Forms.TextBox
    Friend WithEvents txtpic2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtemail3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtpos3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtpic3 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txtemail2 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtpos2 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtemail1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtpos1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtpic1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPortOfUnLoading As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCarrier As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents txtPOS As System.Windows.Forms.TextBox
    Friend WithEvents ShippingLineID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carrier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIC1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POS1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIC2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POS2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIC3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POS3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents continued As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

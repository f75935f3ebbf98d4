Partial Class frmService
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmService))
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.txtTerminal = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFrequency = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTotalETD = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtCountry = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkrefeer = New System.Windows.Forms.CheckBox
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtroutingcode = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtAreaVia1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboVIA1 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAreaTs = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboTransitPort = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboShippingLines = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboPortOfUnLoading = New System.Windows.Forms.ComboBox
        Me.cboPortOfLoading = New System.Windows.Forms.ComboBox
        Me.txtServicename = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblPortCode = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdFind = New System.Windows.Forms.Button
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportFromExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.dgdPort = New System.Windows.Forms.DataGridView
        Me.ServiceID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POD_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POL_code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ShippingLine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Frequency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Terminal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransitPort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AreaTs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VIA1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AreaV1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalETD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Country = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Reefer = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RoutingCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Updatetime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgdrate = New System.Windows.Forms.DataGridView
        Me.RateDetailId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceId1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POLName1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Agency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PODName1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ShippingLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OT20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OT40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FR20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FR40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Min = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d250 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d300 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d500 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d1000 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Approve1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Continued1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserId1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Updatetime1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtd500 = New System.Windows.Forms.TextBox
        Me.txtd1000 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.txtd300 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtd250 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtd100 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtd45 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txta45 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.cboAgency = New System.Windows.Forms.ComboBox
        Me.txt20gp = New System.Windows.Forms.TextBox
        Me.txt40rh = New System.Windows.Forms.TextBox
        Me.cboService = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtcbm = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txt40fr = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txt20fr = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Txt40ot = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txt20ot = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txt40rf = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtShippinglines = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtPOD = New System.Windows.Forms.TextBox
        Me.DTPOutDate = New System.Windows.Forms.DateTimePicker
        Me.Label65 = New System.Windows.Forms.Label
        Me.DTPIndate = New System.Windows.Forms.DateTimePicker
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txt20rf = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.txt45hc = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txt40hc = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txt40gp = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtPOL = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.cbounit = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.fraUpdate.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgdrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.BackColor = System.Drawing.Color.Azure
        Me.fraUpdate.Controls.Add(Me.txtTerminal)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txtFrequency)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtTotalETD)
        Me.fraUpdate.Controls.Add(Me.Label25)
        Me.fraUpdate.Controls.Add(Me.Label39)
        Me.fraUpdate.Controls.Add(Me.txtCountry)
        Me.fraUpdate.Controls.Add(Me.Label24)
        Me.fraUpdate.Controls.Add(Me.Label18)
        Me.fraUpdate.Controls.Add(Me.chkrefeer)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.txtroutingcode)
        Me.fraUpdate.Controls.Add(Me.Label32)
        Me.fraUpdate.Controls.Add(Me.Label30)
        Me.fraUpdate.Controls.Add(Me.txtAreaVia1)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.cboVIA1)
        Me.fraUpdate.Controls.Add(Me.Label23)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.txtAreaTs)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.cboTransitPort)
        Me.fraUpdate.Controls.Add(Me.Label22)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.cboType)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.cboShippingLines)
        Me.fraUpdate.Controls.Add(Me.Label21)
        Me.fraUpdate.Controls.Add(Me.Label14)
        Me.fraUpdate.Controls.Add(Me.cboPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.cboPortOfLoading)
        Me.fraUpdate.Controls.Add(Me.txtServicename)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label19)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.lblPortCode)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(6, 12)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(973, 328)
        Me.fraUpdate.TabIndex = 16
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'txtTerminal
        '
        Me.txtTerminal.AcceptsReturn = True
        Me.txtTerminal.BackColor = System.Drawing.Color.White
        Me.txtTerminal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTerminal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerminal.ForeColor = System.Drawing.Color.Blue
        Me.txtTerminal.Location = New System.Drawing.Point(451, 199)
        Me.txtTerminal.MaxLength = 200
        Me.txtTerminal.Name = "txtTerminal"
        Me.txtTerminal.Size = New System.Drawing.Size(277, 21)
        Me.txtTerminal.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(385, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 15)
        Me.Label5.TabIndex = 382
        Me.Label5.Text = "Terminal :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFrequency
        '
        Me.txtFrequency.AcceptsReturn = True
        Me.txtFrequency.BackColor = System.Drawing.Color.White
        Me.txtFrequency.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrequency.ForeColor = System.Drawing.Color.Blue
        Me.txtFrequency.Location = New System.Drawing.Point(451, 101)
        Me.txtFrequency.MaxLength = 200
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Size = New System.Drawing.Size(277, 21)
        Me.txtFrequency.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(374, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 380
        Me.Label3.Text = "Frequency :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalETD
        '
        Me.txtTotalETD.AcceptsReturn = True
        Me.txtTotalETD.BackColor = System.Drawing.Color.White
        Me.txtTotalETD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalETD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalETD.ForeColor = System.Drawing.Color.Blue
        Me.txtTotalETD.Location = New System.Drawing.Point(106, 104)
        Me.txtTotalETD.MaxLength = 200
        Me.txtTotalETD.Name = "txtTotalETD"
        Me.txtTotalETD.Size = New System.Drawing.Size(201, 21)
        Me.txtTotalETD.TabIndex = 6
        Me.txtTotalETD.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(7, 105)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 15)
        Me.Label25.TabIndex = 376
        Me.Label25.Text = "Transit Time :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(7, 105)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(81, 15)
        Me.Label39.TabIndex = 376
        Me.Label39.Text = "Transit Time :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCountry
        '
        Me.txtCountry.AcceptsReturn = True
        Me.txtCountry.BackColor = System.Drawing.Color.White
        Me.txtCountry.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.ForeColor = System.Drawing.Color.Blue
        Me.txtCountry.Location = New System.Drawing.Point(106, 204)
        Me.txtCountry.MaxLength = 200
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(201, 21)
        Me.txtCountry.TabIndex = 12
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(9, 205)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 15)
        Me.Label24.TabIndex = 344
        Me.Label24.Text = "Country  :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(9, 205)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 15)
        Me.Label18.TabIndex = 344
        Me.Label18.Text = "Country  :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkrefeer
        '
        Me.chkrefeer.AutoSize = True
        Me.chkrefeer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkrefeer.Location = New System.Drawing.Point(452, 81)
        Me.chkrefeer.Name = "chkrefeer"
        Me.chkrefeer.Size = New System.Drawing.Size(15, 14)
        Me.chkrefeer.TabIndex = 5
        Me.chkrefeer.UseVisualStyleBackColor = True
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtremarks.BackColor = System.Drawing.Color.White
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(106, 263)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(622, 21)
        Me.txtremarks.TabIndex = 15
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(8, 264)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 15)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Remarks :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtroutingcode
        '
        Me.txtroutingcode.AcceptsReturn = True
        Me.txtroutingcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtroutingcode.BackColor = System.Drawing.Color.White
        Me.txtroutingcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtroutingcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtroutingcode.ForeColor = System.Drawing.Color.Blue
        Me.txtroutingcode.Location = New System.Drawing.Point(106, 239)
        Me.txtroutingcode.MaxLength = 200
        Me.txtroutingcode.Name = "txtroutingcode"
        Me.txtroutingcode.Size = New System.Drawing.Size(622, 21)
        Me.txtroutingcode.TabIndex = 14
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(8, 240)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(88, 15)
        Me.Label32.TabIndex = 337
        Me.Label32.Text = "Routing Code :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(392, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 15)
        Me.Label30.TabIndex = 334
        Me.Label30.Text = "Refeer :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAreaVia1
        '
        Me.txtAreaVia1.AcceptsReturn = True
        Me.txtAreaVia1.BackColor = System.Drawing.Color.White
        Me.txtAreaVia1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAreaVia1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAreaVia1.ForeColor = System.Drawing.Color.Blue
        Me.txtAreaVia1.Location = New System.Drawing.Point(452, 170)
        Me.txtAreaVia1.MaxLength = 200
        Me.txtAreaVia1.Name = "txtAreaVia1"
        Me.txtAreaVia1.Size = New System.Drawing.Size(277, 21)
        Me.txtAreaVia1.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(400, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 15)
        Me.Label6.TabIndex = 313
        Me.Label6.Text = "Area  :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboVIA1
        '
        Me.cboVIA1.BackColor = System.Drawing.Color.White
        Me.cboVIA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVIA1.FormattingEnabled = True
        Me.cboVIA1.Location = New System.Drawing.Point(106, 171)
        Me.cboVIA1.Name = "cboVIA1"
        Me.cboVIA1.Size = New System.Drawing.Size(201, 23)
        Me.cboVIA1.TabIndex = 10
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(9, 176)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 15)
        Me.Label23.TabIndex = 310
        Me.Label23.Text = "VIA1 :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(9, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 310
        Me.Label8.Text = "VIA1 :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAreaTs
        '
        Me.txtAreaTs.AcceptsReturn = True
        Me.txtAreaTs.BackColor = System.Drawing.Color.White
        Me.txtAreaTs.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAreaTs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAreaTs.ForeColor = System.Drawing.Color.Blue
        Me.txtAreaTs.Location = New System.Drawing.Point(452, 141)
        Me.txtAreaTs.MaxLength = 200
        Me.txtAreaTs.Name = "txtAreaTs"
        Me.txtAreaTs.Size = New System.Drawing.Size(277, 21)
        Me.txtAreaTs.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(385, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 306
        Me.Label4.Text = "Area TS :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTransitPort
        '
        Me.cboTransitPort.BackColor = System.Drawing.Color.White
        Me.cboTransitPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransitPort.FormattingEnabled = True
        Me.cboTransitPort.Location = New System.Drawing.Point(106, 142)
        Me.cboTransitPort.Name = "cboTransitPort"
        Me.cboTransitPort.Size = New System.Drawing.Size(201, 23)
        Me.cboTransitPort.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(9, 147)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 15)
        Me.Label22.TabIndex = 303
        Me.Label22.Text = "Transit Port :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 303
        Me.Label2.Text = "Transit Port :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboType
        '
        Me.cboType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"DIRECT", "IN-DIRECT"})
        Me.cboType.Location = New System.Drawing.Point(452, 44)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(276, 23)
        Me.cboType.TabIndex = 3
        Me.cboType.Text = "DIRECT"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(403, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 15)
        Me.Label16.TabIndex = 300
        Me.Label16.Text = "Type :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboShippingLines
        '
        Me.cboShippingLines.BackColor = System.Drawing.Color.White
        Me.cboShippingLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShippingLines.FormattingEnabled = True
        Me.cboShippingLines.Location = New System.Drawing.Point(106, 74)
        Me.cboShippingLines.Name = "cboShippingLines"
        Me.cboShippingLines.Size = New System.Drawing.Size(201, 23)
        Me.cboShippingLines.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(7, 78)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 15)
        Me.Label21.TabIndex = 297
        Me.Label21.Text = "Shipping Lines :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(7, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 15)
        Me.Label14.TabIndex = 297
        Me.Label14.Text = "Shipping Lines :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPortOfUnLoading
        '
        Me.cboPortOfUnLoading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPortOfUnLoading.BackColor = System.Drawing.Color.White
        Me.cboPortOfUnLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortOfUnLoading.FormattingEnabled = True
        Me.cboPortOfUnLoading.Location = New System.Drawing.Point(452, 17)
        Me.cboPortOfUnLoading.Name = "cboPortOfUnLoading"
        Me.cboPortOfUnLoading.Size = New System.Drawing.Size(276, 23)
        Me.cboPortOfUnLoading.TabIndex = 1
        '
        'cboPortOfLoading
        '
        Me.cboPortOfLoading.BackColor = System.Drawing.Color.White
        Me.cboPortOfLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortOfLoading.FormattingEnabled = True
        Me.cboPortOfLoading.Location = New System.Drawing.Point(106, 44)
        Me.cboPortOfLoading.Name = "cboPortOfLoading"
        Me.cboPortOfLoading.Size = New System.Drawing.Size(201, 23)
        Me.cboPortOfLoading.TabIndex = 2
        '
        'txtServicename
        '
        Me.txtServicename.AcceptsReturn = True
        Me.txtServicename.BackColor = System.Drawing.Color.White
        Me.txtServicename.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtServicename.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServicename.ForeColor = System.Drawing.Color.Blue
        Me.txtServicename.Location = New System.Drawing.Point(106, 21)
        Me.txtServicename.MaxLength = 200
        Me.txtServicename.Name = "txtServicename"
        Me.txtServicename.Size = New System.Drawing.Size(201, 21)
        Me.txtServicename.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(7, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 15)
        Me.Label20.TabIndex = 290
        Me.Label20.Text = "Port Of Loading :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(326, 21)
        Me.lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        Me.lblPortOfUnLoading.Size = New System.Drawing.Size(119, 15)
        Me.lblPortOfUnLoading.TabIndex = 292
        Me.lblPortOfUnLoading.Text = "Port Of Discharging :"
        Me.lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(7, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 15)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Service Name :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(7, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 15)
        Me.Label17.TabIndex = 290
        Me.Label17.Text = "Port Of Loading :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortCode
        '
        Me.lblPortCode.AutoSize = True
        Me.lblPortCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortCode.ForeColor = System.Drawing.Color.Blue
        Me.lblPortCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortCode.Location = New System.Drawing.Point(7, 21)
        Me.lblPortCode.Name = "lblPortCode"
        Me.lblPortCode.Size = New System.Drawing.Size(90, 15)
        Me.lblPortCode.TabIndex = 14
        Me.lblPortCode.Text = "Service Name :"
        Me.lblPortCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(106, 293)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 16
        Me.cmdCancel.Text = "&Exit"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(189, 293)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 17
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(631, 38)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 14
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPort.Location = New System.Drawing.Point(144, 37)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(464, 20)
        Me.txtPort.TabIndex = 13
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuExportExcel, Me.SelectToolStripMenuItem, Me.ImportFromExcelToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 12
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
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "&Delete"
        Me.smnuDelete.ToolTipText = "Xoá"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Name = "smnuExportExcel"
        Me.smnuExportExcel.Size = New System.Drawing.Size(81, 20)
        Me.smnuExportExcel.Text = "Export Excel"
        '
        'SelectToolStripMenuItem
        '
        Me.SelectToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.SelectToolStripMenuItem.Name = "SelectToolStripMenuItem"
        Me.SelectToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.SelectToolStripMenuItem.Text = "Select"
        '
        'ImportFromExcelToolStripMenuItem
        '
        Me.ImportFromExcelToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ImportFromExcelToolStripMenuItem.Name = "ImportFromExcelToolStripMenuItem"
        Me.ImportFromExcelToolStripMenuItem.Size = New System.Drawing.Size(113, 20)
        Me.ImportFromExcelToolStripMenuItem.Text = "Import from Excel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(7, 35)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(135, 22)
        Me.cboFind.TabIndex = 17
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdPort.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServiceID, Me.ServiceName, Me.POD_code, Me.POL_code, Me.ShippingLine, Me.Type, Me.Frequency, Me.Terminal, Me.TransitPort, Me.AreaTs, Me.VIA1, Me.AreaV1, Me.TotalETD, Me.Country, Me.Reefer, Me.RoutingCode, Me.Remarks, Me.Editable, Me.Approve, Me.Continued, Me.UserId, Me.Updatetime})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdPort.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgdPort.Location = New System.Drawing.Point(7, 62)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(996, 125)
        Me.dgdPort.TabIndex = 18
        '
        'ServiceID
        '
        Me.ServiceID.DataPropertyName = "ServiceID"
        Me.ServiceID.HeaderText = "ServiceID"
        Me.ServiceID.Name = "ServiceID"
        Me.ServiceID.Visible = False
        Me.ServiceID.Width = 79
        '
        'ServiceName
        '
        Me.ServiceName.DataPropertyName = "ServiceName"
        Me.ServiceName.HeaderText = "Service Name"
        Me.ServiceName.Name = "ServiceName"
        Me.ServiceName.Width = 99
        '
        'POD_code
        '
        Me.POD_code.DataPropertyName = "POD_code"
        Me.POD_code.HeaderText = "POD Name"
        Me.POD_code.Name = "POD_code"
        Me.POD_code.Width = 86
        '
        'POL_code
        '
        Me.POL_code.DataPropertyName = "POL_code"
        Me.POL_code.HeaderText = "POL Name"
        Me.POL_code.Name = "POL_code"
        Me.POL_code.Width = 84
        '
        'ShippingLine
        '
        Me.ShippingLine.DataPropertyName = "ShippingLine"
        Me.ShippingLine.HeaderText = "ShippingLine"
        Me.ShippingLine.Name = "ShippingLine"
        Me.ShippingLine.Width = 93
        '
        'Type
        '
        Me.Type.DataPropertyName = "Type"
        Me.Type.HeaderText = "Type"
        Me.Type.Name = "Type"
        Me.Type.Width = 56
        '
        'Frequency
        '
        Me.Frequency.DataPropertyName = "Frequency"
        Me.Frequency.HeaderText = "Frequency"
        Me.Frequency.Name = "Frequency"
        Me.Frequency.Width = 82
        '
        'Terminal
        '
        Me.Terminal.DataPropertyName = "Terminal"
        Me.Terminal.HeaderText = "Terminal"
        Me.Terminal.Name = "Terminal"
        Me.Terminal.Width = 72
        '
        'TransitPort
        '
        Me.TransitPort.DataPropertyName = "TransitPort"
        Me.TransitPort.HeaderText = "Transit Port"
        Me.TransitPort.Name = "TransitPort"
        Me.TransitPort.Width = 86
        '
        'AreaTs
        '
        Me.AreaTs.DataPropertyName = "AreaTs"
        Me.AreaTs.HeaderText = "Area Transit"
        Me.AreaTs.Name = "AreaTs"
        Me.AreaTs.Width = 89
        '
        'VIA1
        '
        Me.VIA1.DataPropertyName = "VIA1"
        Me.VIA1.HeaderText = "VIA1"
        Me.VIA1.Name = "VIA1"
        Me.VIA1.Width = 55
        '
        'AreaV1
        '
        Me.AreaV1.DataPropertyName = "AreaV1"
        Me.AreaV1.HeaderText = "Area"
        Me.AreaV1.Name = "AreaV1"
        Me.AreaV1.Width = 54
        '
        'TotalETD
        '
        Me.TotalETD.DataPropertyName = "TotalETD"
        Me.TotalETD.HeaderText = "Transit Time"
        Me.TotalETD.Name = "TotalETD"
        Me.TotalETD.Width = 90
        '
        'Country
        '
        Me.Country.DataPropertyName = "Country"
        Me.Country.HeaderText = "Country"
        Me.Country.Name = "Country"
        Me.Country.Width = 68
        '
        'Reefer
        '
        Me.Reefer.DataPropertyName = "Reefer"
        Me.Reefer.HeaderText = "Reefer"
        Me.Reefer.Name = "Reefer"
        Me.Reefer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Reefer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Reefer.Width = 64
        '
        'RoutingCode
        '
        Me.RoutingCode.DataPropertyName = "RoutingCode"
        Me.RoutingCode.HeaderText = "RoutingCode"
        Me.RoutingCode.Name = "RoutingCode"
        Me.RoutingCode.Width = 94
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 74
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.Visible = False
        Me.Editable.Width = 70
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Approve.Width = 72
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        Me.Continued.Width = 80
        '
        'UserId
        '
        Me.UserId.DataPropertyName = "UserId"
        Me.UserId.HeaderText = "UserId"
        Me.UserId.Name = "UserId"
        Me.UserId.Width = 63
        '
        'Updatetime
        '
        Me.Updatetime.DataPropertyName = "Updatetime"
        Me.Updatetime.HeaderText = "Updatetime"
        Me.Updatetime.Name = "Updatetime"
        Me.Updatetime.Width = 86
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(7, 203)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1009, 394)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraUpdate)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1001, 368)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Service Shipping"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgdrate)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1001, 368)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Rate"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgdrate
        '
        Me.dgdrate.AllowUserToAddRows = False
        Me.dgdrate.AllowUserToDeleteRows = False
        Me.dgdrate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdrate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdrate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RateDetailId, Me.ServiceId1, Me.ServiceCode, Me.POLName1, Me.Agency, Me.PODName1, Me.ShippingLine1, Me.InDate, Me.OutDate, Me.Currency, Me.GP20, Me.GP40, Me.HC40, Me.HC45, Me.RF20, Me.RF40, Me.RH40, Me.OT20, Me.OT40, Me.FR20, Me.FR40, Me.CBM, Me.Min, Me.a45, Me.d45, Me.d100, Me.d250, Me.d300, Me.d500, Me.d1000, Me.Remarks1, Me.Editable1, Me.Approve1, Me.Continued1, Me.UserId1, Me.Updatetime1})
        Me.dgdrate.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgdrate.Location = New System.Drawing.Point(6, 15)
        Me.dgdrate.Name = "dgdrate"
        Me.dgdrate.Size = New System.Drawing.Size(980, 122)
        Me.dgdrate.TabIndex = 25
        '
        'RateDetailId
        '
        Me.RateDetailId.DataPropertyName = "RateDetailId"
        Me.RateDetailId.HeaderText = "RateDetailId"
        Me.RateDetailId.Name = "RateDetailId"
        Me.RateDetailId.Visible = False
        '
        'ServiceId1
        '
        Me.ServiceId1.DataPropertyName = "ServiceId"
        Me.ServiceId1.HeaderText = "ServiceId1"
        Me.ServiceId1.Name = "ServiceId1"
        Me.ServiceId1.Visible = False
        '
        'ServiceCode
        '
        Me.ServiceCode.DataPropertyName = "serviceName"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.Visible = False
        '
        'POLName1
        '
        Me.POLName1.DataPropertyName = "POL_code"
        Me.POLName1.HeaderText = "POL Name"
        Me.POLName1.Name = "POLName1"
        '
        'Agency
        '
        Me.Agency.DataPropertyName = "Agency"
        Me.Agency.HeaderText = "Agency"
        Me.Agency.Name = "Agency"
        '
        'PODName1
        '
        Me.PODName1.DataPropertyName = "POD_code"
        Me.PODName1.HeaderText = "POD Name"
        Me.PODName1.Name = "PODName1"
        '
        'ShippingLine1
        '
        Me.ShippingLine1.DataPropertyName = "ShippingLine"
        Me.ShippingLine1.HeaderText = "Shipping Lines"
        Me.ShippingLine1.Name = "ShippingLine1"
        '
        'InDate
        '
        Me.InDate.DataPropertyName = "InDate"
        Me.InDate.HeaderText = "In Date"
        Me.InDate.Name = "InDate"
        '
        'OutDate
        '
        Me.OutDate.DataPropertyName = "OutDate"
        Me.OutDate.HeaderText = "Out Date"
        Me.OutDate.Name = "OutDate"
        '
        'Currency
        '
        Me.Currency.DataPropertyName = "Currency"
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        '
        'GP20
        '
        Me.GP20.DataPropertyName = "20GP"
        Me.GP20.HeaderText = "20GP"
        Me.GP20.Name = "GP20"
        '
        'GP40
        '
        Me.GP40.DataPropertyName = "40GP"
        Me.GP40.HeaderText = "40GP"
        Me.GP40.Name = "GP40"
        '
        'HC40
        '
        Me.HC40.DataPropertyName = "40HC"
        Me.HC40.HeaderText = "40HC"
        Me.HC40.Name = "HC40"
        '
        'HC45
        '
        Me.HC45.DataPropertyName = "45HC"
        Me.HC45.HeaderText = "45HC"
        Me.HC45.Name = "HC45"
        '
        'RF20
        '
        Me.RF20.DataPropertyName = "20RF"
        Me.RF20.HeaderText = "20RF"
        Me.RF20.Name = "RF20"
        '
        'RF40
        '
        Me.RF40.DataPropertyName = "40RF"
        Me.RF40.HeaderText = "40RF"
        Me.RF40.Name = "RF40"
        '
        'RH40
        '
        Me.RH40.DataPropertyName = "40RH"
        Me.RH40.HeaderText = "40RH"
        Me.RH40.Name = "RH40"
        '
        'OT20
        '
        Me.OT20.DataPropertyName = "20OT"
        Me.OT20.HeaderText = "20OT"
        Me.OT20.Name = "OT20"
        '
        'OT40
        '
        Me.OT40.DataPropertyName = "40OT"
        Me.OT40.HeaderText = "40OT"
        Me.OT40.Name = "OT40"
        '
        'FR20
        '
        Me.FR20.DataPropertyName = "20FR"
        Me.FR20.HeaderText = "20FR"
        Me.FR20.Name = "FR20"
        '
        'FR40
        '
        Me.FR40.DataPropertyName = "40FR"
        Me.FR40.HeaderText = "40FR"
        Me.FR40.Name = "FR40"
        '
        'CBM
        '
        Me.CBM.DataPropertyName = "CBM"
        Me.CBM.HeaderText = "CBM"
        Me.CBM.Name = "CBM"
        '
        'Min
        '
        Me.Min.DataPropertyName = "min"
        Me.Min.HeaderText = "Min"
        Me.Min.Name = "Min"
        '
        'a45
        '
        Me.a45.DataPropertyName = "a45"
        Me.a45.HeaderText = "-45 Kgs"
        Me.a45.Name = "a45"
        '
        'd45
        '
        Me.d45.DataPropertyName = "d45"
        Me.d45.HeaderText = "+45 Kgs"
        Me.d45.Name = "d45"
        '
        'd100
        '
        Me.d100.DataPropertyName = "d100"
        Me.d100.HeaderText = "+100 Kgs"
        Me.d100.Name = "d100"
        '
        'd250
        '
        Me.d250.DataPropertyName = "d250"
        Me.d250.HeaderText = "+250 Kgs"
        Me.d250.Name = "d250"
        '
        'd300
        '
        Me.d300.DataPropertyName = "d300"
        Me.d300.HeaderText = "+300 Kgs"
        Me.d300.Name = "d300"
        '
        'd500
        '
        Me.d500.DataPropertyName = "d500"
        Me.d500.HeaderText = "+500 Kgs"
        Me.d500.Name = "d500"
        '
        'd1000
        '
        Me.d1000.DataPropertyName = "d1000"
        Me.d1000.HeaderText = "+1000 Kgs"
        Me.d1000.Name = "d1000"
        '
        'Remarks1
        '
        Me.Remarks1.DataPropertyName = "REMARKS"
        Me.Remarks1.HeaderText = "Remarks"
        Me.Remarks1.Name = "Remarks1"
        '
        'Editable1
        '
        Me.Editable1.DataPropertyName = "Editable"
        Me.Editable1.HeaderText = "Editable1"
        Me.Editable1.Name = "Editable1"
        Me.Editable1.Visible = False
        '
        'Approve1
        '
        Me.Approve1.DataPropertyName = "Approve"
        Me.Approve1.HeaderText = "Approve"
        Me.Approve1.Name = "Approve1"
        Me.Approve1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Continued1
        '
        Me.Continued1.DataPropertyName = "Continued"
        Me.Continued1.HeaderText = "Continued"
        Me.Continued1.Name = "Continued1"
        Me.Continued1.Visible = False
        '
        'UserId1
        '
        Me.UserId1.DataPropertyName = "UserId"
        Me.UserId1.HeaderText = "User Update"
        Me.UserId1.Name = "UserId1"
        '
        'Updatetime1
        '
        Me.Updatetime1.DataPropertyName = "Updatetime"
        Me.Updatetime1.HeaderText = "Update time"
        Me.Updatetime1.Name = "Updatetime1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Azure
        Me.GroupBox6.Controls.Add(Me.txtd500)
        Me.GroupBox6.Controls.Add(Me.txtd1000)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.txtMin)
        Me.GroupBox6.Controls.Add(Me.txtd300)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.txtd250)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.txtd100)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.txtd45)
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.txta45)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.Label53)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.cboAgency)
        Me.GroupBox6.Controls.Add(Me.txt20gp)
        Me.GroupBox6.Controls.Add(Me.txt40rh)
        Me.GroupBox6.Controls.Add(Me.cboService)
        Me.GroupBox6.Controls.Add(Me.Label55)
        Me.GroupBox6.Controls.Add(Me.txtcbm)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.txt40fr)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.txt20fr)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.Txt40ot)
        Me.GroupBox6.Controls.Add(Me.Label59)
        Me.GroupBox6.Controls.Add(Me.txt20ot)
        Me.GroupBox6.Controls.Add(Me.Label60)
        Me.GroupBox6.Controls.Add(Me.Label61)
        Me.GroupBox6.Controls.Add(Me.txt40rf)
        Me.GroupBox6.Controls.Add(Me.Label62)
        Me.GroupBox6.Controls.Add(Me.txtShippinglines)
        Me.GroupBox6.Controls.Add(Me.Label63)
        Me.GroupBox6.Controls.Add(Me.txtPOD)
        Me.GroupBox6.Controls.Add(Me.DTPOutDate)
        Me.GroupBox6.Controls.Add(Me.Label65)
        Me.GroupBox6.Controls.Add(Me.DTPIndate)
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Controls.Add(Me.Label66)
        Me.GroupBox6.Controls.Add(Me.txt20rf)
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Controls.Add(Me.txt45hc)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.txt40hc)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.txt40gp)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.txtPOL)
        Me.GroupBox6.Controls.Add(Me.Label71)
        Me.GroupBox6.Controls.Add(Me.cbounit)
        Me.GroupBox6.Controls.Add(Me.Label72)
        Me.GroupBox6.Controls.Add(Me.Label73)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox6.Location = New System.Drawing.Point(6, 144)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(980, 218)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Update"
        '
        'txtd500
        '
        Me.txtd500.AcceptsReturn = True
        Me.txtd500.BackColor = System.Drawing.Color.White
        Me.txtd500.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd500.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd500.ForeColor = System.Drawing.Color.Blue
        Me.txtd500.Location = New System.Drawing.Point(607, 186)
        Me.txtd500.MaxLength = 200
        Me.txtd500.Name = "txtd500"
        Me.txtd500.Size = New System.Drawing.Size(54, 21)
        Me.txtd500.TabIndex = 26
        Me.txtd500.Text = "0"
        '
        'txtd1000
        '
        Me.txtd1000.AcceptsReturn = True
        Me.txtd1000.BackColor = System.Drawing.Color.White
        Me.txtd1000.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd1000.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd1000.ForeColor = System.Drawing.Color.Blue
        Me.txtd1000.Location = New System.Drawing.Point(728, 186)
        Me.txtd1000.MaxLength = 200
        Me.txtd1000.Name = "txtd1000"
        Me.txtd1000.Size = New System.Drawing.Size(54, 21)
        Me.txtd1000.TabIndex = 27
        Me.txtd1000.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(665, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 15)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "+1000 Kgs :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(540, 188)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 15)
        Me.Label47.TabIndex = 61
        Me.Label47.Text = "+500 Kgs :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMin
        '
        Me.txtMin.AcceptsReturn = True
        Me.txtMin.BackColor = System.Drawing.Color.White
        Me.txtMin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMin.ForeColor = System.Drawing.Color.Blue
        Me.txtMin.Location = New System.Drawing.Point(607, 128)
        Me.txtMin.MaxLength = 200
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(54, 21)
        Me.txtMin.TabIndex = 20
        Me.txtMin.Text = "0"
        '
        'txtd300
        '
        Me.txtd300.AcceptsReturn = True
        Me.txtd300.BackColor = System.Drawing.Color.White
        Me.txtd300.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd300.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd300.ForeColor = System.Drawing.Color.Blue
        Me.txtd300.Location = New System.Drawing.Point(850, 155)
        Me.txtd300.MaxLength = 200
        Me.txtd300.Name = "txtd300"
        Me.txtd300.Size = New System.Drawing.Size(54, 21)
        Me.txtd300.TabIndex = 25
        Me.txtd300.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(782, 157)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 15)
        Me.Label48.TabIndex = 51
        Me.Label48.Text = "+300 Kgs :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtd250
        '
        Me.txtd250.AcceptsReturn = True
        Me.txtd250.BackColor = System.Drawing.Color.White
        Me.txtd250.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd250.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd250.ForeColor = System.Drawing.Color.Blue
        Me.txtd250.Location = New System.Drawing.Point(850, 126)
        Me.txtd250.MaxLength = 200
        Me.txtd250.Name = "txtd250"
        Me.txtd250.Size = New System.Drawing.Size(54, 21)
        Me.txtd250.TabIndex = 24
        Me.txtd250.Text = "0"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(783, 128)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(65, 15)
        Me.Label49.TabIndex = 52
        Me.Label49.Text = "+250 Kgs :"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtd100
        '
        Me.txtd100.AcceptsReturn = True
        Me.txtd100.BackColor = System.Drawing.Color.White
        Me.txtd100.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd100.ForeColor = System.Drawing.Color.Blue
        Me.txtd100.Location = New System.Drawing.Point(728, 155)
        Me.txtd100.MaxLength = 200
        Me.txtd100.Name = "txtd100"
        Me.txtd100.Size = New System.Drawing.Size(54, 21)
        Me.txtd100.TabIndex = 23
        Me.txtd100.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(665, 157)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 15)
        Me.Label50.TabIndex = 53
        Me.Label50.Text = "+100 Kgs :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtd45
        '
        Me.txtd45.AcceptsReturn = True
        Me.txtd45.BackColor = System.Drawing.Color.White
        Me.txtd45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd45.ForeColor = System.Drawing.Color.Blue
        Me.txtd45.Location = New System.Drawing.Point(728, 126)
        Me.txtd45.MaxLength = 200
        Me.txtd45.Name = "txtd45"
        Me.txtd45.Size = New System.Drawing.Size(54, 21)
        Me.txtd45.TabIndex = 22
        Me.txtd45.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(665, 128)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(58, 15)
        Me.Label51.TabIndex = 54
        Me.Label51.Text = "+45 Kgs :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txta45
        '
        Me.txta45.AcceptsReturn = True
        Me.txta45.BackColor = System.Drawing.Color.White
        Me.txta45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txta45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txta45.ForeColor = System.Drawing.Color.Blue
        Me.txta45.Location = New System.Drawing.Point(607, 157)
        Me.txta45.MaxLength = 200
        Me.txta45.Name = "txta45"
        Me.txta45.Size = New System.Drawing.Size(54, 21)
        Me.txta45.TabIndex = 21
        Me.txta45.Text = "0"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(551, 159)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 15)
        Me.Label52.TabIndex = 55
        Me.Label52.Text = "-45 Kgs :"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(568, 130)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 15)
        Me.Label53.TabIndex = 56
        Me.Label53.Text = "Min :"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(24, 131)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 15)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "Agency :"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAgency
        '
        Me.cboAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAgency.FormattingEnabled = True
        Me.cboAgency.Location = New System.Drawing.Point(80, 127)
        Me.cboAgency.Name = "cboAgency"
        Me.cboAgency.Size = New System.Drawing.Size(449, 23)
        Me.cboAgency.TabIndex = 28
        '
        'txt20gp
        '
        Me.txt20gp.AcceptsReturn = True
        Me.txt20gp.BackColor = System.Drawing.Color.White
        Me.txt20gp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20gp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20gp.ForeColor = System.Drawing.Color.Blue
        Me.txt20gp.Location = New System.Drawing.Point(607, 15)
        Me.txt20gp.MaxLength = 200
        Me.txt20gp.Name = "txt20gp"
        Me.txt20gp.Size = New System.Drawing.Size(56, 21)
        Me.txt20gp.TabIndex = 8
        Me.txt20gp.Text = "0"
        '
        'txt40rh
        '
        Me.txt40rh.AcceptsReturn = True
        Me.txt40rh.BackColor = System.Drawing.Color.White
        Me.txt40rh.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40rh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40rh.ForeColor = System.Drawing.Color.Blue
        Me.txt40rh.Location = New System.Drawing.Point(607, 72)
        Me.txt40rh.MaxLength = 200
        Me.txt40rh.Name = "txt40rh"
        Me.txt40rh.Size = New System.Drawing.Size(56, 21)
        Me.txt40rh.TabIndex = 14
        Me.txt40rh.Text = "0"
        '
        'cboService
        '
        Me.cboService.BackColor = System.Drawing.Color.White
        Me.cboService.DropDownWidth = 600
        Me.cboService.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboService.FormattingEnabled = True
        Me.cboService.Location = New System.Drawing.Point(79, 11)
        Me.cboService.Name = "cboService"
        Me.cboService.Size = New System.Drawing.Size(451, 23)
        Me.cboService.TabIndex = 0
        Me.cboService.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(33, 17)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(42, 15)
        Me.Label55.TabIndex = 32
        Me.Label55.Text = "Code :"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.Visible = False
        '
        'txtcbm
        '
        Me.txtcbm.AcceptsReturn = True
        Me.txtcbm.BackColor = System.Drawing.Color.White
        Me.txtcbm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcbm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcbm.ForeColor = System.Drawing.Color.Blue
        Me.txtcbm.Location = New System.Drawing.Point(848, 98)
        Me.txtcbm.MaxLength = 200
        Me.txtcbm.Name = "txtcbm"
        Me.txtcbm.Size = New System.Drawing.Size(56, 21)
        Me.txtcbm.TabIndex = 19
        Me.txtcbm.Text = "0"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Blue
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(804, 103)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(40, 15)
        Me.Label56.TabIndex = 45
        Me.Label56.Text = "CBM :"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40fr
        '
        Me.txt40fr.AcceptsReturn = True
        Me.txt40fr.BackColor = System.Drawing.Color.White
        Me.txt40fr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40fr.ForeColor = System.Drawing.Color.Blue
        Me.txt40fr.Location = New System.Drawing.Point(848, 69)
        Me.txt40fr.MaxLength = 200
        Me.txt40fr.Name = "txt40fr"
        Me.txt40fr.Size = New System.Drawing.Size(56, 21)
        Me.txt40fr.TabIndex = 18
        Me.txt40fr.Text = "0"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(801, 74)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(43, 15)
        Me.Label57.TabIndex = 46
        Me.Label57.Text = "40FR :"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt20fr
        '
        Me.txt20fr.AcceptsReturn = True
        Me.txt20fr.BackColor = System.Drawing.Color.White
        Me.txt20fr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20fr.ForeColor = System.Drawing.Color.Blue
        Me.txt20fr.Location = New System.Drawing.Point(726, 99)
        Me.txt20fr.MaxLength = 200
        Me.txt20fr.Name = "txt20fr"
        Me.txt20fr.Size = New System.Drawing.Size(56, 21)
        Me.txt20fr.TabIndex = 17
        Me.txt20fr.Text = "0"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(679, 104)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 15)
        Me.Label58.TabIndex = 47
        Me.Label58.Text = "20FR :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt40ot
        '
        Me.Txt40ot.AcceptsReturn = True
        Me.Txt40ot.BackColor = System.Drawing.Color.White
        Me.Txt40ot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt40ot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt40ot.ForeColor = System.Drawing.Color.Blue
        Me.Txt40ot.Location = New System.Drawing.Point(726, 70)
        Me.Txt40ot.MaxLength = 200
        Me.Txt40ot.Name = "Txt40ot"
        Me.Txt40ot.Size = New System.Drawing.Size(56, 21)
        Me.Txt40ot.TabIndex = 16
        Me.Txt40ot.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(678, 75)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(43, 15)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "40OT :"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt20ot
        '
        Me.txt20ot.AcceptsReturn = True
        Me.txt20ot.BackColor = System.Drawing.Color.White
        Me.txt20ot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20ot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20ot.ForeColor = System.Drawing.Color.Blue
        Me.txt20ot.Location = New System.Drawing.Point(607, 101)
        Me.txt20ot.MaxLength = 200
        Me.txt20ot.Name = "txt20ot"
        Me.txt20ot.Size = New System.Drawing.Size(56, 21)
        Me.txt20ot.TabIndex = 15
        Me.txt20ot.Text = "0"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(560, 106)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(43, 15)
        Me.Label60.TabIndex = 49
        Me.Label60.Text = "20OT :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(560, 77)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(45, 15)
        Me.Label61.TabIndex = 50
        Me.Label61.Text = "40RH :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40rf
        '
        Me.txt40rf.AcceptsReturn = True
        Me.txt40rf.BackColor = System.Drawing.Color.White
        Me.txt40rf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40rf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40rf.ForeColor = System.Drawing.Color.Blue
        Me.txt40rf.Location = New System.Drawing.Point(848, 44)
        Me.txt40rf.MaxLength = 200
        Me.txt40rf.Name = "txt40rf"
        Me.txt40rf.Size = New System.Drawing.Size(56, 21)
        Me.txt40rf.TabIndex = 13
        Me.txt40rf.Text = "0"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(801, 49)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(43, 15)
        Me.Label62.TabIndex = 41
        Me.Label62.Text = "40RF :"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShippinglines
        '
        Me.txtShippinglines.AcceptsReturn = True
        Me.txtShippinglines.BackColor = System.Drawing.Color.White
        Me.txtShippinglines.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtShippinglines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShippinglines.ForeColor = System.Drawing.Color.Blue
        Me.txtShippinglines.Location = New System.Drawing.Point(356, 96)
        Me.txtShippinglines.MaxLength = 200
        Me.txtShippinglines.Name = "txtShippinglines"
        Me.txtShippinglines.ReadOnly = True
        Me.txtShippinglines.Size = New System.Drawing.Size(173, 21)
        Me.txtShippinglines.TabIndex = 5
        Me.txtShippinglines.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(256, 99)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(95, 15)
        Me.Label63.TabIndex = 35
        Me.Label63.Text = "Shipping Lines :"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label63.Visible = False
        '
        'txtPOD
        '
        Me.txtPOD.AcceptsReturn = True
        Me.txtPOD.BackColor = System.Drawing.Color.White
        Me.txtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOD.ForeColor = System.Drawing.Color.Blue
        Me.txtPOD.Location = New System.Drawing.Point(356, 69)
        Me.txtPOD.MaxLength = 200
        Me.txtPOD.Name = "txtPOD"
        Me.txtPOD.ReadOnly = True
        Me.txtPOD.Size = New System.Drawing.Size(173, 21)
        Me.txtPOD.TabIndex = 4
        Me.txtPOD.Visible = False
        '
        'DTPOutDate
        '
        Me.DTPOutDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPOutDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPOutDate.Location = New System.Drawing.Point(80, 68)
        Me.DTPOutDate.Name = "DTPOutDate"
        Me.DTPOutDate.Size = New System.Drawing.Size(109, 21)
        Me.DTPOutDate.TabIndex = 2
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(17, 72)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(59, 15)
        Me.Label65.TabIndex = 59
        Me.Label65.Text = "Out date :"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPIndate
        '
        Me.DTPIndate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPIndate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPIndate.Location = New System.Drawing.Point(80, 41)
        Me.DTPIndate.Name = "DTPIndate"
        Me.DTPIndate.Size = New System.Drawing.Size(113, 21)
        Me.DTPIndate.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(80, 156)
        Me.TextBox1.MaxLength = 200
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(450, 51)
        Me.TextBox1.TabIndex = 29
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(13, 158)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(63, 15)
        Me.Label66.TabIndex = 44
        Me.Label66.Text = "Remarks :"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt20rf
        '
        Me.txt20rf.AcceptsReturn = True
        Me.txt20rf.BackColor = System.Drawing.Color.White
        Me.txt20rf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20rf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20rf.ForeColor = System.Drawing.Color.Blue
        Me.txt20rf.Location = New System.Drawing.Point(848, 15)
        Me.txt20rf.MaxLength = 200
        Me.txt20rf.Name = "txt20rf"
        Me.txt20rf.Size = New System.Drawing.Size(56, 21)
        Me.txt20rf.TabIndex = 12
        Me.txt20rf.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(801, 20)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(43, 15)
        Me.Label67.TabIndex = 40
        Me.Label67.Text = "20RF :"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt45hc
        '
        Me.txt45hc.AcceptsReturn = True
        Me.txt45hc.BackColor = System.Drawing.Color.White
        Me.txt45hc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt45hc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt45hc.ForeColor = System.Drawing.Color.Blue
        Me.txt45hc.Location = New System.Drawing.Point(726, 44)
        Me.txt45hc.MaxLength = 200
        Me.txt45hc.Name = "txt45hc"
        Me.txt45hc.Size = New System.Drawing.Size(56, 21)
        Me.txt45hc.TabIndex = 11
        Me.txt45hc.Text = "0"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(677, 49)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(44, 15)
        Me.Label68.TabIndex = 39
        Me.Label68.Text = "45HC :"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40hc
        '
        Me.txt40hc.AcceptsReturn = True
        Me.txt40hc.BackColor = System.Drawing.Color.White
        Me.txt40hc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40hc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40hc.ForeColor = System.Drawing.Color.Blue
        Me.txt40hc.Location = New System.Drawing.Point(726, 15)
        Me.txt40hc.MaxLength = 200
        Me.txt40hc.Name = "txt40hc"
        Me.txt40hc.Size = New System.Drawing.Size(56, 21)
        Me.txt40hc.TabIndex = 10
        Me.txt40hc.Text = "0"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Blue
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(677, 20)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(44, 15)
        Me.Label69.TabIndex = 38
        Me.Label69.Text = "40HC :"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40gp
        '
        Me.txt40gp.AcceptsReturn = True
        Me.txt40gp.BackColor = System.Drawing.Color.White
        Me.txt40gp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40gp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40gp.ForeColor = System.Drawing.Color.Blue
        Me.txt40gp.Location = New System.Drawing.Point(607, 44)
        Me.txt40gp.MaxLength = 200
        Me.txt40gp.Name = "txt40gp"
        Me.txt40gp.Size = New System.Drawing.Size(56, 21)
        Me.txt40gp.TabIndex = 9
        Me.txt40gp.Text = "0"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Blue
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(563, 49)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(44, 15)
        Me.Label70.TabIndex = 37
        Me.Label70.Text = "40GP :"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPOL
        '
        Me.txtPOL.AcceptsReturn = True
        Me.txtPOL.BackColor = System.Drawing.Color.White
        Me.txtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOL.ForeColor = System.Drawing.Color.Blue
        Me.txtPOL.Location = New System.Drawing.Point(356, 42)
        Me.txtPOL.MaxLength = 200
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.ReadOnly = True
        Me.txtPOL.Size = New System.Drawing.Size(173, 21)
        Me.txtPOL.TabIndex = 3
        Me.txtPOL.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Blue
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(562, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(44, 15)
        Me.Label71.TabIndex = 36
        Me.Label71.Text = "20GP :"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbounit
        '
        Me.cbounit.BackColor = System.Drawing.Color.White
        Me.cbounit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbounit.FormattingEnabled = True
        Me.cbounit.Location = New System.Drawing.Point(80, 95)
        Me.cbounit.Name = "cbounit"
        Me.cbounit.Size = New System.Drawing.Size(64, 23)
        Me.cbounit.TabIndex = 6
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Blue
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(15, 99)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(61, 15)
        Me.Label72.TabIndex = 57
        Me.Label72.Text = "Currency :"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(232, 70)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(119, 15)
        Me.Label73.TabIndex = 58
        Me.Label73.Text = "Port Of Discharging :"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Blue
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(253, 44)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(98, 15)
        Me.Label74.TabIndex = 34
        Me.Label74.Text = "Port Of Loading :"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label74.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Blue
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(26, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(50, 15)
        Me.Label75.TabIndex = 33
        Me.Label75.Text = "In date :"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(801, 186)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 21)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "&Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(884, 186)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 21)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "&OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 601)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmService"
        Me.Text = "Shipping Service"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgdrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

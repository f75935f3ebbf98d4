<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRateDetail
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
    End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
    End Sub
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRateDetail))
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.txtd500 = New System.Windows.Forms.TextBox
        Me.txtd1000 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.txtd300 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtd250 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtd100 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtd45 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txta45 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboAgency = New System.Windows.Forms.ComboBox
        Me.txt20gp = New System.Windows.Forms.TextBox
        Me.txt40rh = New System.Windows.Forms.TextBox
        Me.cboService = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtcbm = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt40fr = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt20fr = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Txt40ot = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txt20ot = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txt40rf = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtShippinglines = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPOD = New System.Windows.Forms.TextBox
        Me.DTPOutDate = New System.Windows.Forms.DateTimePicker
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.DTPIndate = New System.Windows.Forms.DateTimePicker
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt20rf = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txt45hc = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt40hc = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt40gp = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPOL = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbounit = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblPortOfUnLoading = New System.Windows.Forms.Label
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
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dgdPort = New System.Windows.Forms.DataGridView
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
        Me.fraUpdate.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(23, 34)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 24)
        Me.cboFind.TabIndex = 23
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.txtd500)
        Me.fraUpdate.Controls.Add(Me.txtd1000)
        Me.fraUpdate.Controls.Add(Me.Label21)
        Me.fraUpdate.Controls.Add(Me.Label23)
        Me.fraUpdate.Controls.Add(Me.txtMin)
        Me.fraUpdate.Controls.Add(Me.txtd300)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtd250)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txtd100)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.Controls.Add(Me.txtd45)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.txta45)
        Me.fraUpdate.Controls.Add(Me.Label10)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.cboAgency)
        Me.fraUpdate.Controls.Add(Me.txt20gp)
        Me.fraUpdate.Controls.Add(Me.txt40rh)
        Me.fraUpdate.Controls.Add(Me.cboService)
        Me.fraUpdate.Controls.Add(Me.Label31)
        Me.fraUpdate.Controls.Add(Me.txtcbm)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.txt40fr)
        Me.fraUpdate.Controls.Add(Me.Label20)
        Me.fraUpdate.Controls.Add(Me.txt20fr)
        Me.fraUpdate.Controls.Add(Me.Label24)
        Me.fraUpdate.Controls.Add(Me.Txt40ot)
        Me.fraUpdate.Controls.Add(Me.Label28)
        Me.fraUpdate.Controls.Add(Me.txt20ot)
        Me.fraUpdate.Controls.Add(Me.Label37)
        Me.fraUpdate.Controls.Add(Me.Label39)
        Me.fraUpdate.Controls.Add(Me.txt40rf)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.txtShippinglines)
        Me.fraUpdate.Controls.Add(Me.Label16)
        Me.fraUpdate.Controls.Add(Me.txtPOD)
        Me.fraUpdate.Controls.Add(Me.DTPOutDate)
        Me.fraUpdate.Controls.Add(Me.Label29)
        Me.fraUpdate.Controls.Add(Me.Label35)
        Me.fraUpdate.Controls.Add(Me.DTPIndate)
        Me.fraUpdate.Controls.Add(Me.txtremarks)
        Me.fraUpdate.Controls.Add(Me.Label34)
        Me.fraUpdate.Controls.Add(Me.GroupBox2)
        Me.fraUpdate.Controls.Add(Me.txt20rf)
        Me.fraUpdate.Controls.Add(Me.Label26)
        Me.fraUpdate.Controls.Add(Me.txt45hc)
        Me.fraUpdate.Controls.Add(Me.Label22)
        Me.fraUpdate.Controls.Add(Me.txt40hc)
        Me.fraUpdate.Controls.Add(Me.Label18)
        Me.fraUpdate.Controls.Add(Me.txt40gp)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.GroupBox1)
        Me.fraUpdate.Controls.Add(Me.txtPOL)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.cbounit)
        Me.fraUpdate.Controls.Add(Me.Label14)
        Me.fraUpdate.Controls.Add(Me.lblPortOfUnLoading)
        Me.fraUpdate.Controls.Add(Me.Label17)
        Me.fraUpdate.Controls.Add(Me.lblPortCode)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(23, 234)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(944, 397)
        Me.fraUpdate.TabIndex = 0
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'txtd500
        '
        Me.txtd500.AcceptsReturn = True
        Me.txtd500.BackColor = System.Drawing.Color.White
        Me.txtd500.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd500.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd500.ForeColor = System.Drawing.Color.Blue
        Me.txtd500.Location = New System.Drawing.Point(696, 138)
        Me.txtd500.MaxLength = 200
        Me.txtd500.Name = "txtd500"
        Me.txtd500.Size = New System.Drawing.Size(105, 24)
        Me.txtd500.TabIndex = 26
        Me.txtd500.Text = "0"
        '
        'txtd1000
        '
        Me.txtd1000.AcceptsReturn = True
        Me.txtd1000.BackColor = System.Drawing.Color.White
        Me.txtd1000.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd1000.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd1000.ForeColor = System.Drawing.Color.Blue
        Me.txtd1000.Location = New System.Drawing.Point(696, 167)
        Me.txtd1000.MaxLength = 200
        Me.txtd1000.Name = "txtd1000"
        Me.txtd1000.Size = New System.Drawing.Size(105, 24)
        Me.txtd1000.TabIndex = 27
        Me.txtd1000.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(640, 169)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 62
        Me.Label21.Text = "+1000 Kgs :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(640, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 13)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "+500 Kgs :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMin
        '
        Me.txtMin.AcceptsReturn = True
        Me.txtMin.BackColor = System.Drawing.Color.White
        Me.txtMin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMin.ForeColor = System.Drawing.Color.Blue
        Me.txtMin.Location = New System.Drawing.Point(541, 138)
        Me.txtMin.MaxLength = 200
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(82, 24)
        Me.txtMin.TabIndex = 20
        Me.txtMin.Text = "0"
        '
        'txtd300
        '
        Me.txtd300.AcceptsReturn = True
        Me.txtd300.BackColor = System.Drawing.Color.White
        Me.txtd300.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd300.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd300.ForeColor = System.Drawing.Color.Blue
        Me.txtd300.Location = New System.Drawing.Point(541, 285)
        Me.txtd300.MaxLength = 200
        Me.txtd300.Name = "txtd300"
        Me.txtd300.Size = New System.Drawing.Size(82, 24)
        Me.txtd300.TabIndex = 25
        Me.txtd300.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(485, 287)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "+300 Kgs :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtd250
        '
        Me.txtd250.AcceptsReturn = True
        Me.txtd250.BackColor = System.Drawing.Color.White
        Me.txtd250.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd250.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd250.ForeColor = System.Drawing.Color.Blue
        Me.txtd250.Location = New System.Drawing.Point(541, 256)
        Me.txtd250.MaxLength = 200
        Me.txtd250.Name = "txtd250"
        Me.txtd250.Size = New System.Drawing.Size(82, 24)
        Me.txtd250.TabIndex = 24
        Me.txtd250.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(485, 258)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "+250 Kgs :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtd100
        '
        Me.txtd100.AcceptsReturn = True
        Me.txtd100.BackColor = System.Drawing.Color.White
        Me.txtd100.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd100.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd100.ForeColor = System.Drawing.Color.Blue
        Me.txtd100.Location = New System.Drawing.Point(541, 226)
        Me.txtd100.MaxLength = 200
        Me.txtd100.Name = "txtd100"
        Me.txtd100.Size = New System.Drawing.Size(82, 24)
        Me.txtd100.TabIndex = 23
        Me.txtd100.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(485, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "+100 Kgs :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtd45
        '
        Me.txtd45.AcceptsReturn = True
        Me.txtd45.BackColor = System.Drawing.Color.White
        Me.txtd45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtd45.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd45.ForeColor = System.Drawing.Color.Blue
        Me.txtd45.Location = New System.Drawing.Point(541, 197)
        Me.txtd45.MaxLength = 200
        Me.txtd45.Name = "txtd45"
        Me.txtd45.Size = New System.Drawing.Size(82, 24)
        Me.txtd45.TabIndex = 22
        Me.txtd45.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(485, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "+45 Kgs :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txta45
        '
        Me.txta45.AcceptsReturn = True
        Me.txta45.BackColor = System.Drawing.Color.White
        Me.txta45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txta45.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txta45.ForeColor = System.Drawing.Color.Blue
        Me.txta45.Location = New System.Drawing.Point(541, 167)
        Me.txta45.MaxLength = 200
        Me.txta45.Name = "txta45"
        Me.txta45.Size = New System.Drawing.Size(82, 24)
        Me.txta45.TabIndex = 21
        Me.txta45.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(485, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "-45 Kgs :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(485, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Min :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(51, 325)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Agency :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAgency
        '
        Me.cboAgency.FormattingEnabled = True
        Me.cboAgency.Location = New System.Drawing.Point(108, 321)
        Me.cboAgency.Name = "cboAgency"
        Me.cboAgency.Size = New System.Drawing.Size(692, 21)
        Me.cboAgency.TabIndex = 28
        '
        'txt20gp
        '
        Me.txt20gp.AcceptsReturn = True
        Me.txt20gp.BackColor = System.Drawing.Color.White
        Me.txt20gp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20gp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20gp.ForeColor = System.Drawing.Color.Blue
        Me.txt20gp.Location = New System.Drawing.Point(108, 138)
        Me.txt20gp.MaxLength = 200
        Me.txt20gp.Name = "txt20gp"
        Me.txt20gp.Size = New System.Drawing.Size(109, 24)
        Me.txt20gp.TabIndex = 8
        Me.txt20gp.Text = "0"
        '
        'txt40rh
        '
        Me.txt40rh.AcceptsReturn = True
        Me.txt40rh.BackColor = System.Drawing.Color.White
        Me.txt40rh.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40rh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40rh.ForeColor = System.Drawing.Color.Blue
        Me.txt40rh.Location = New System.Drawing.Point(303, 138)
        Me.txt40rh.MaxLength = 200
        Me.txt40rh.Name = "txt40rh"
        Me.txt40rh.Size = New System.Drawing.Size(105, 24)
        Me.txt40rh.TabIndex = 14
        Me.txt40rh.Text = "0"
        '
        'cboService
        '
        Me.cboService.BackColor = System.Drawing.Color.White
        Me.cboService.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboService.FormattingEnabled = True
        Me.cboService.Location = New System.Drawing.Point(108, 7)
        Me.cboService.Name = "cboService"
        Me.cboService.Size = New System.Drawing.Size(692, 26)
        Me.cboService.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(20, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(87, 13)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Port Of Loading :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcbm
        '
        Me.txtcbm.AcceptsReturn = True
        Me.txtcbm.BackColor = System.Drawing.Color.White
        Me.txtcbm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcbm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcbm.ForeColor = System.Drawing.Color.Blue
        Me.txtcbm.Location = New System.Drawing.Point(303, 285)
        Me.txtcbm.MaxLength = 200
        Me.txtcbm.Name = "txtcbm"
        Me.txtcbm.Size = New System.Drawing.Size(105, 24)
        Me.txtcbm.TabIndex = 19
        Me.txtcbm.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(247, 287)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "CBM :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40fr
        '
        Me.txt40fr.AcceptsReturn = True
        Me.txt40fr.BackColor = System.Drawing.Color.White
        Me.txt40fr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40fr.ForeColor = System.Drawing.Color.Blue
        Me.txt40fr.Location = New System.Drawing.Point(303, 256)
        Me.txt40fr.MaxLength = 200
        Me.txt40fr.Name = "txt40fr"
        Me.txt40fr.Size = New System.Drawing.Size(105, 24)
        Me.txt40fr.TabIndex = 18
        Me.txt40fr.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(247, 258)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "40FR :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt20fr
        '
        Me.txt20fr.AcceptsReturn = True
        Me.txt20fr.BackColor = System.Drawing.Color.White
        Me.txt20fr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20fr.ForeColor = System.Drawing.Color.Blue
        Me.txt20fr.Location = New System.Drawing.Point(303, 226)
        Me.txt20fr.MaxLength = 200
        Me.txt20fr.Name = "txt20fr"
        Me.txt20fr.Size = New System.Drawing.Size(105, 24)
        Me.txt20fr.TabIndex = 17
        Me.txt20fr.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(247, 228)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 47
        Me.Label24.Text = "20FR :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt40ot
        '
        Me.Txt40ot.AcceptsReturn = True
        Me.Txt40ot.BackColor = System.Drawing.Color.White
        Me.Txt40ot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt40ot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt40ot.ForeColor = System.Drawing.Color.Blue
        Me.Txt40ot.Location = New System.Drawing.Point(303, 197)
        Me.Txt40ot.MaxLength = 200
        Me.Txt40ot.Name = "Txt40ot"
        Me.Txt40ot.Size = New System.Drawing.Size(105, 24)
        Me.Txt40ot.TabIndex = 16
        Me.Txt40ot.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(247, 199)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "40OT :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt20ot
        '
        Me.txt20ot.AcceptsReturn = True
        Me.txt20ot.BackColor = System.Drawing.Color.White
        Me.txt20ot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20ot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20ot.ForeColor = System.Drawing.Color.Blue
        Me.txt20ot.Location = New System.Drawing.Point(303, 167)
        Me.txt20ot.MaxLength = 200
        Me.txt20ot.Name = "txt20ot"
        Me.txt20ot.Size = New System.Drawing.Size(105, 24)
        Me.txt20ot.TabIndex = 15
        Me.txt20ot.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(247, 169)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 13)
        Me.Label37.TabIndex = 49
        Me.Label37.Text = "20OT :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(247, 140)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 13)
        Me.Label39.TabIndex = 50
        Me.Label39.Text = "40RH :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40rf
        '
        Me.txt40rf.AcceptsReturn = True
        Me.txt40rf.BackColor = System.Drawing.Color.White
        Me.txt40rf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40rf.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40rf.ForeColor = System.Drawing.Color.Blue
        Me.txt40rf.Location = New System.Drawing.Point(108, 285)
        Me.txt40rf.MaxLength = 200
        Me.txt40rf.Name = "txt40rf"
        Me.txt40rf.Size = New System.Drawing.Size(109, 24)
        Me.txt40rf.TabIndex = 13
        Me.txt40rf.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(21, 287)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "40RF :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShippinglines
        '
        Me.txtShippinglines.AcceptsReturn = True
        Me.txtShippinglines.BackColor = System.Drawing.Color.White
        Me.txtShippinglines.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtShippinglines.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShippinglines.ForeColor = System.Drawing.Color.Blue
        Me.txtShippinglines.Location = New System.Drawing.Point(108, 105)
        Me.txtShippinglines.MaxLength = 200
        Me.txtShippinglines.Name = "txtShippinglines"
        Me.txtShippinglines.ReadOnly = True
        Me.txtShippinglines.Size = New System.Drawing.Size(300, 24)
        Me.txtShippinglines.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(20, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 13)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Shipping Lines :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPOD
        '
        Me.txtPOD.AcceptsReturn = True
        Me.txtPOD.BackColor = System.Drawing.Color.White
        Me.txtPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOD.ForeColor = System.Drawing.Color.Blue
        Me.txtPOD.Location = New System.Drawing.Point(541, 77)
        Me.txtPOD.MaxLength = 200
        Me.txtPOD.Name = "txtPOD"
        Me.txtPOD.ReadOnly = True
        Me.txtPOD.Size = New System.Drawing.Size(259, 24)
        Me.txtPOD.TabIndex = 4
        '
        'DTPOutDate
        '
        Me.DTPOutDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPOutDate.Location = New System.Drawing.Point(541, 39)
        Me.DTPOutDate.Name = "DTPOutDate"
        Me.DTPOutDate.Size = New System.Drawing.Size(259, 24)
        Me.DTPOutDate.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(538, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(193, 13)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "--------------------------------------------------------------"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(485, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 13)
        Me.Label35.TabIndex = 59
        Me.Label35.Text = "Out date :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPIndate
        '
        Me.DTPIndate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPIndate.Location = New System.Drawing.Point(108, 42)
        Me.DTPIndate.Name = "DTPIndate"
        Me.DTPIndate.Size = New System.Drawing.Size(300, 24)
        Me.DTPIndate.TabIndex = 1
        '
        'txtremarks
        '
        Me.txtremarks.AcceptsReturn = True
        Me.txtremarks.BackColor = System.Drawing.Color.White
        Me.txtremarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtremarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.ForeColor = System.Drawing.Color.Blue
        Me.txtremarks.Location = New System.Drawing.Point(108, 342)
        Me.txtremarks.MaxLength = 200
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(693, 24)
        Me.txtremarks.TabIndex = 29
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(51, 344)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 13)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "Remarks :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(1, 309)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(944, 3)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        '
        'txt20rf
        '
        Me.txt20rf.AcceptsReturn = True
        Me.txt20rf.BackColor = System.Drawing.Color.White
        Me.txt20rf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt20rf.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20rf.ForeColor = System.Drawing.Color.Blue
        Me.txt20rf.Location = New System.Drawing.Point(108, 256)
        Me.txt20rf.MaxLength = 200
        Me.txt20rf.Name = "txt20rf"
        Me.txt20rf.Size = New System.Drawing.Size(109, 24)
        Me.txt20rf.TabIndex = 12
        Me.txt20rf.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(21, 258)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 13)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "20RF :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt45hc
        '
        Me.txt45hc.AcceptsReturn = True
        Me.txt45hc.BackColor = System.Drawing.Color.White
        Me.txt45hc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt45hc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt45hc.ForeColor = System.Drawing.Color.Blue
        Me.txt45hc.Location = New System.Drawing.Point(108, 226)
        Me.txt45hc.MaxLength = 200
        Me.txt45hc.Name = "txt45hc"
        Me.txt45hc.Size = New System.Drawing.Size(109, 24)
        Me.txt45hc.TabIndex = 11
        Me.txt45hc.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(21, 228)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "45HC :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40hc
        '
        Me.txt40hc.AcceptsReturn = True
        Me.txt40hc.BackColor = System.Drawing.Color.White
        Me.txt40hc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40hc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40hc.ForeColor = System.Drawing.Color.Blue
        Me.txt40hc.Location = New System.Drawing.Point(108, 197)
        Me.txt40hc.MaxLength = 200
        Me.txt40hc.Name = "txt40hc"
        Me.txt40hc.Size = New System.Drawing.Size(109, 24)
        Me.txt40hc.TabIndex = 10
        Me.txt40hc.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(21, 199)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "40HC :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt40gp
        '
        Me.txt40gp.AcceptsReturn = True
        Me.txt40gp.BackColor = System.Drawing.Color.White
        Me.txt40gp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt40gp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt40gp.ForeColor = System.Drawing.Color.Blue
        Me.txt40gp.Location = New System.Drawing.Point(108, 167)
        Me.txt40gp.MaxLength = 200
        Me.txt40gp.Name = "txt40gp"
        Me.txt40gp.Size = New System.Drawing.Size(109, 24)
        Me.txt40gp.TabIndex = 9
        Me.txt40gp.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(21, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "40GP :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(1, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(944, 3)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'txtPOL
        '
        Me.txtPOL.AcceptsReturn = True
        Me.txtPOL.BackColor = System.Drawing.Color.White
        Me.txtPOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOL.ForeColor = System.Drawing.Color.Blue
        Me.txtPOL.Location = New System.Drawing.Point(108, 77)
        Me.txtPOL.MaxLength = 200
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.ReadOnly = True
        Me.txtPOL.Size = New System.Drawing.Size(300, 24)
        Me.txtPOL.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(21, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "20GP :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbounit
        '
        Me.cbounit.BackColor = System.Drawing.Color.White
        Me.cbounit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbounit.FormattingEnabled = True
        Me.cbounit.Location = New System.Drawing.Point(541, 103)
        Me.cbounit.Name = "cbounit"
        Me.cbounit.Size = New System.Drawing.Size(259, 26)
        Me.cbounit.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(484, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Currency :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortOfUnLoading
        '
        Me.lblPortOfUnLoading.AutoSize = True
        Me.lblPortOfUnLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblPortOfUnLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblPortOfUnLoading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortOfUnLoading.Location = New System.Drawing.Point(435, 78)
        Me.lblPortOfUnLoading.Name = "lblPortOfUnLoading"
        Me.lblPortOfUnLoading.Size = New System.Drawing.Size(105, 13)
        Me.lblPortOfUnLoading.TabIndex = 58
        Me.lblPortOfUnLoading.Text = "Port Of Discharging :"
        Me.lblPortOfUnLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(20, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Port Of Loading :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPortCode
        '
        Me.lblPortCode.AutoSize = True
        Me.lblPortCode.ForeColor = System.Drawing.Color.Blue
        Me.lblPortCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortCode.Location = New System.Drawing.Point(20, 51)
        Me.lblPortCode.Name = "lblPortCode"
        Me.lblPortCode.Size = New System.Drawing.Size(46, 13)
        Me.lblPortCode.TabIndex = 33
        Me.lblPortCode.Text = "In date :"
        Me.lblPortCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(107, 368)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 30
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(190, 368)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 31
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(631, 37)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 21
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(144, 36)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(464, 22)
        Me.txtPort.TabIndex = 20
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuExportExcel, Me.SelectToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(979, 24)
        Me.MenuStrip.TabIndex = 19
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
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.ToolTipText = "Thoát"
        '
        'dgdPort
        '
        Me.dgdPort.AllowUserToAddRows = False
        Me.dgdPort.AllowUserToDeleteRows = False
        Me.dgdPort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdPort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RateDetailId, Me.ServiceId1, Me.ServiceCode, Me.POLName1, Me.Agency, Me.PODName1, Me.ShippingLine1, Me.InDate, Me.OutDate, Me.Currency, Me.GP20, Me.GP40, Me.HC40, Me.HC45, Me.RF20, Me.RF40, Me.RH40, Me.OT20, Me.OT40, Me.FR20, Me.FR40, Me.CBM, Me.Min, Me.a45, Me.d45, Me.d100, Me.d250, Me.d300, Me.d500, Me.d1000, Me.Remarks1, Me.Editable1, Me.Approve1, Me.Continued1, Me.UserId1, Me.Updatetime1})
        Me.dgdPort.Location = New System.Drawing.Point(23, 60)
        Me.dgdPort.Name = "dgdPort"
        Me.dgdPort.Size = New System.Drawing.Size(944, 168)
        Me.dgdPort.TabIndex = 24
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
        'frmRateDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(979, 645)
        Me.Controls.Add(Me.dgdPort)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRateDetail"
        Me.Text = "Rate Details"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt20rf As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt45hc As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt40hc As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPOL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbounit As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblPortOfUnLoading As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblPortCode As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgdPort As System.Windows.Forms.DataGridView
    Friend WithEvents DTPOutDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents DTPIndate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtShippinglines As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPOD As System.Windows.Forms.TextBox
    Friend WithEvents txt40rf As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcbm As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt40fr As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt20fr As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt40ot As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt20ot As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cboService As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt20gp As System.Windows.Forms.TextBox
    Friend WithEvents txt40rh As System.Windows.Forms.TextBox
    Friend WithEvents txt40gp As System.Windows.Forms.TextBox
    Friend WithEvents cboAgency As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtd500 As System.Windows.Forms.TextBox
    Friend WithEvents txtd1000 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents txtd300 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtd250 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtd100 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtd45 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txta45 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RateDetailId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceId1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POLName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Agency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShippingLine1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GP40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HC40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HC45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RH40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Min As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d250 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d300 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d500 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d1000 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approve1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Continued1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserId1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Updatetime1 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class

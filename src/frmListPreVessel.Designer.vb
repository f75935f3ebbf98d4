Partial Class frmListPreVessel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListPreVessel))
        Me.fraUpdate = New System.Windows.Forms.GroupBox()
        Me.LBLNRT = New System.Windows.Forms.Label()
        Me.LBLSDWT = New System.Windows.Forms.Label()
        Me.LBLPUMP = New System.Windows.Forms.Label()
        Me.LBLBUILD = New System.Windows.Forms.Label()
        Me.LBLEMAIL = New System.Windows.Forms.Label()
        Me.lblMOBILE = New System.Windows.Forms.Label()
        Me.lblTELEX = New System.Windows.Forms.Label()
        Me.LBLNATIONALITY = New System.Windows.Forms.Label()
        Me.LBLCLASS = New System.Windows.Forms.Label()
        Me.txtClass = New System.Windows.Forms.TextBox()
        Me.txtNRT = New System.Windows.Forms.TextBox()
        Me.txtSDWT = New System.Windows.Forms.TextBox()
        Me.txtPUMP_CAPACITY = New System.Windows.Forms.TextBox()
        Me.txtBUILD = New System.Windows.Forms.TextBox()
        Me.LBLGRT = New System.Windows.Forms.Label()
        Me.txtGRT = New System.Windows.Forms.TextBox()
        Me.lblPreVesselCode = New System.Windows.Forms.Label()
        Me.txtPreVesselCode = New System.Windows.Forms.TextBox()
        Me.lblFAX = New System.Windows.Forms.Label()
        Me.lbldraft = New System.Windows.Forms.Label()
        Me.lblTell = New System.Windows.Forms.Label()
        Me.lblBM = New System.Windows.Forms.Label()
        Me.lblLOA = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtDRAFT = New System.Windows.Forms.TextBox()
        Me.txtTell = New System.Windows.Forms.TextBox()
        Me.txtBM = New System.Windows.Forms.TextBox()
        Me.txtLOA = New System.Windows.Forms.TextBox()
        Me.TxtPreVesselName = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCALLSIGN = New System.Windows.Forms.Label()
        Me.txtCallSign = New System.Windows.Forms.TextBox()
        Me.lblprevoyage = New System.Windows.Forms.Label()
        Me.txtPreVoyage = New System.Windows.Forms.TextBox()
        Me.txtEMAIL = New System.Windows.Forms.TextBox()
        Me.txtMOBILE = New System.Windows.Forms.TextBox()
        Me.txtTELEX = New System.Windows.Forms.TextBox()
        Me.txtNATIONALITY = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.dgdPreVessel = New System.Windows.Forms.DataGridView()
        Me.PRE_VESSEL_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRE_VESSEL_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRE_VESSEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRE_VESSEL_VOYAGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NATIONALITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CALL_SIGN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BUILD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CLASS1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PUMP_CAPACITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SDWT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DRAFT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TELEX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MOBILE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOfTransaction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMAIL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Continued = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.txtPreVessel = New System.Windows.Forms.TextBox()
        Me.cboFind = New System.Windows.Forms.ComboBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayPRE_VESSEL_CODE = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayPRE_VESSEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayPRE_VOYAGE = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayNATIONALITY = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayCALL_SIGN = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayBUILD = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayCLASS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayPUMP_CAPACITY = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplaySDWT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayGRT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayNRT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayLOA = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayBM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayDRAFT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayTEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayFAX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayTELEX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayMOBIL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayEMAIL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayAPPROVE = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayUSERID = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuDisplayUPDATETIME = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdPreVessel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.LBLNRT)
        Me.fraUpdate.Controls.Add(Me.LBLSDWT)
        Me.fraUpdate.Controls.Add(Me.LBLPUMP)
        Me.fraUpdate.Controls.Add(Me.LBLBUILD)
        Me.fraUpdate.Controls.Add(Me.LBLEMAIL)
        Me.fraUpdate.Controls.Add(Me.lblMOBILE)
        Me.fraUpdate.Controls.Add(Me.lblTELEX)
        Me.fraUpdate.Controls.Add(Me.LBLNATIONALITY)
        Me.fraUpdate.Controls.Add(Me.LBLCLASS)
        Me.fraUpdate.Controls.Add(Me.txtClass)
        Me.fraUpdate.Controls.Add(Me.txtNRT)
        Me.fraUpdate.Controls.Add(Me.txtSDWT)
        Me.fraUpdate.Controls.Add(Me.txtPUMP_CAPACITY)
        Me.fraUpdate.Controls.Add(Me.txtBUILD)
        Me.fraUpdate.Controls.Add(Me.LBLGRT)
        Me.fraUpdate.Controls.Add(Me.txtGRT)
        Me.fraUpdate.Controls.Add(Me.lblPreVesselCode)
        Me.fraUpdate.Controls.Add(Me.txtPreVesselCode)
        Me.fraUpdate.Controls.Add(Me.lblFAX)
        Me.fraUpdate.Controls.Add(Me.lbldraft)
        Me.fraUpdate.Controls.Add(Me.lblTell)
        Me.fraUpdate.Controls.Add(Me.lblBM)
        Me.fraUpdate.Controls.Add(Me.lblLOA)
        Me.fraUpdate.Controls.Add(Me.txtFax)
        Me.fraUpdate.Controls.Add(Me.txtDRAFT)
        Me.fraUpdate.Controls.Add(Me.txtTell)
        Me.fraUpdate.Controls.Add(Me.txtBM)
        Me.fraUpdate.Controls.Add(Me.txtLOA)
        Me.fraUpdate.Controls.Add(Me.TxtPreVesselName)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOK)
        Me.fraUpdate.Controls.Add(Me.lblCALLSIGN)
        Me.fraUpdate.Controls.Add(Me.txtCallSign)
        Me.fraUpdate.Controls.Add(Me.lblprevoyage)
        Me.fraUpdate.Controls.Add(Me.txtPreVoyage)
        Me.fraUpdate.Controls.Add(Me.txtEMAIL)
        Me.fraUpdate.Controls.Add(Me.txtMOBILE)
        Me.fraUpdate.Controls.Add(Me.txtTELEX)
        Me.fraUpdate.Controls.Add(Me.txtNATIONALITY)
        Me.fraUpdate.Controls.Add(Me.lblName)
        Me.fraUpdate.ForeColor = System.Drawing.Color.Maroon
        Me.fraUpdate.Location = New System.Drawing.Point(7, 248)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(689, 267)
        Me.fraUpdate.TabIndex = 0
        Me.fraUpdate.TabStop = False
        Me.fraUpdate.Text = "Update"
        '
        'LBLNRT
        '
        Me.LBLNRT.AutoSize = True
        Me.LBLNRT.ForeColor = System.Drawing.Color.Blue
        Me.LBLNRT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLNRT.Location = New System.Drawing.Point(67, 175)
        Me.LBLNRT.Name = "LBLNRT"
        Me.LBLNRT.Size = New System.Drawing.Size(36, 13)
        Me.LBLNRT.TabIndex = 26
        Me.LBLNRT.Text = "NRT :"
        Me.LBLNRT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLSDWT
        '
        Me.LBLSDWT.AutoSize = True
        Me.LBLSDWT.ForeColor = System.Drawing.Color.Blue
        Me.LBLSDWT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLSDWT.Location = New System.Drawing.Point(284, 176)
        Me.LBLSDWT.Name = "LBLSDWT"
        Me.LBLSDWT.Size = New System.Drawing.Size(46, 13)
        Me.LBLSDWT.TabIndex = 32
        Me.LBLSDWT.Text = "SDWT :"
        Me.LBLSDWT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLPUMP
        '
        Me.LBLPUMP.AutoSize = True
        Me.LBLPUMP.ForeColor = System.Drawing.Color.Blue
        Me.LBLPUMP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLPUMP.Location = New System.Drawing.Point(19, 150)
        Me.LBLPUMP.Name = "LBLPUMP"
        Me.LBLPUMP.Size = New System.Drawing.Size(84, 13)
        Me.LBLPUMP.TabIndex = 25
        Me.LBLPUMP.Text = "Pump Capacity :"
        Me.LBLPUMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLBUILD
        '
        Me.LBLBUILD.AutoSize = True
        Me.LBLBUILD.ForeColor = System.Drawing.Color.Blue
        Me.LBLBUILD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLBUILD.Location = New System.Drawing.Point(68, 123)
        Me.LBLBUILD.Name = "LBLBUILD"
        Me.LBLBUILD.Size = New System.Drawing.Size(36, 13)
        Me.LBLBUILD.TabIndex = 24
        Me.LBLBUILD.Text = "Build :"
        Me.LBLBUILD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLEMAIL
        '
        Me.LBLEMAIL.AutoSize = True
        Me.LBLEMAIL.ForeColor = System.Drawing.Color.Blue
        Me.LBLEMAIL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLEMAIL.Location = New System.Drawing.Point(517, 148)
        Me.LBLEMAIL.Name = "LBLEMAIL"
        Me.LBLEMAIL.Size = New System.Drawing.Size(45, 13)
        Me.LBLEMAIL.TabIndex = 37
        Me.LBLEMAIL.Text = "EMAIL :"
        Me.LBLEMAIL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMOBILE
        '
        Me.lblMOBILE.AutoSize = True
        Me.lblMOBILE.ForeColor = System.Drawing.Color.Blue
        Me.lblMOBILE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMOBILE.Location = New System.Drawing.Point(510, 122)
        Me.lblMOBILE.Name = "lblMOBILE"
        Me.lblMOBILE.Size = New System.Drawing.Size(53, 13)
        Me.lblMOBILE.TabIndex = 36
        Me.lblMOBILE.Text = "MOBILE :"
        Me.lblMOBILE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTELEX
        '
        Me.lblTELEX.AutoSize = True
        Me.lblTELEX.ForeColor = System.Drawing.Color.Blue
        Me.lblTELEX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTELEX.Location = New System.Drawing.Point(516, 95)
        Me.lblTELEX.Name = "lblTELEX"
        Me.lblTELEX.Size = New System.Drawing.Size(47, 13)
        Me.lblTELEX.TabIndex = 35
        Me.lblTELEX.Text = "TELEX :"
        Me.lblTELEX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLNATIONALITY
        '
        Me.LBLNATIONALITY.AutoSize = True
        Me.LBLNATIONALITY.ForeColor = System.Drawing.Color.Blue
        Me.LBLNATIONALITY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLNATIONALITY.Location = New System.Drawing.Point(42, 94)
        Me.LBLNATIONALITY.Name = "LBLNATIONALITY"
        Me.LBLNATIONALITY.Size = New System.Drawing.Size(62, 13)
        Me.LBLNATIONALITY.TabIndex = 23
        Me.LBLNATIONALITY.Text = "Nationality :"
        Me.LBLNATIONALITY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLCLASS
        '
        Me.LBLCLASS.AutoSize = True
        Me.LBLCLASS.ForeColor = System.Drawing.Color.Blue
        Me.LBLCLASS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLCLASS.Location = New System.Drawing.Point(292, 123)
        Me.LBLCLASS.Name = "LBLCLASS"
        Me.LBLCLASS.Size = New System.Drawing.Size(38, 13)
        Me.LBLCLASS.TabIndex = 30
        Me.LBLCLASS.Text = "Class :"
        Me.LBLCLASS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtClass
        '
        Me.txtClass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtClass.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtClass.ForeColor = System.Drawing.Color.Blue
        Me.txtClass.Location = New System.Drawing.Point(332, 119)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.Size = New System.Drawing.Size(160, 20)
        Me.txtClass.TabIndex = 9
        '
        'txtNRT
        '
        Me.txtNRT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRT.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtNRT.ForeColor = System.Drawing.Color.Blue
        Me.txtNRT.Location = New System.Drawing.Point(106, 172)
        Me.txtNRT.MaxLength = 50
        Me.txtNRT.Name = "txtNRT"
        Me.txtNRT.Size = New System.Drawing.Size(150, 20)
        Me.txtNRT.TabIndex = 5
        '
        'txtSDWT
        '
        Me.txtSDWT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSDWT.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtSDWT.ForeColor = System.Drawing.Color.Blue
        Me.txtSDWT.Location = New System.Drawing.Point(332, 172)
        Me.txtSDWT.MaxLength = 50
        Me.txtSDWT.Name = "txtSDWT"
        Me.txtSDWT.Size = New System.Drawing.Size(160, 20)
        Me.txtSDWT.TabIndex = 11
        '
        'txtPUMP_CAPACITY
        '
        Me.txtPUMP_CAPACITY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPUMP_CAPACITY.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPUMP_CAPACITY.ForeColor = System.Drawing.Color.Blue
        Me.txtPUMP_CAPACITY.Location = New System.Drawing.Point(106, 146)
        Me.txtPUMP_CAPACITY.MaxLength = 50
        Me.txtPUMP_CAPACITY.Name = "txtPUMP_CAPACITY"
        Me.txtPUMP_CAPACITY.Size = New System.Drawing.Size(150, 20)
        Me.txtPUMP_CAPACITY.TabIndex = 4
        '
        'txtBUILD
        '
        Me.txtBUILD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBUILD.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtBUILD.ForeColor = System.Drawing.Color.Blue
        Me.txtBUILD.Location = New System.Drawing.Point(106, 119)
        Me.txtBUILD.MaxLength = 50
        Me.txtBUILD.Name = "txtBUILD"
        Me.txtBUILD.Size = New System.Drawing.Size(150, 20)
        Me.txtBUILD.TabIndex = 3
        '
        'LBLGRT
        '
        Me.LBLGRT.AutoSize = True
        Me.LBLGRT.ForeColor = System.Drawing.Color.Blue
        Me.LBLGRT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBLGRT.Location = New System.Drawing.Point(293, 149)
        Me.LBLGRT.Name = "LBLGRT"
        Me.LBLGRT.Size = New System.Drawing.Size(36, 13)
        Me.LBLGRT.TabIndex = 31
        Me.LBLGRT.Text = "GRT :"
        Me.LBLGRT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGRT
        '
        Me.txtGRT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGRT.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtGRT.ForeColor = System.Drawing.Color.Blue
        Me.txtGRT.Location = New System.Drawing.Point(332, 146)
        Me.txtGRT.Name = "txtGRT"
        Me.txtGRT.Size = New System.Drawing.Size(160, 20)
        Me.txtGRT.TabIndex = 10
        '
        'lblPreVesselCode
        '
        Me.lblPreVesselCode.AutoSize = True
        Me.lblPreVesselCode.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPreVesselCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPreVesselCode.Location = New System.Drawing.Point(14, 24)
        Me.lblPreVesselCode.Name = "lblPreVesselCode"
        Me.lblPreVesselCode.Size = New System.Drawing.Size(91, 13)
        Me.lblPreVesselCode.TabIndex = 21
        Me.lblPreVesselCode.Text = "Pre Vessel Code :"
        Me.lblPreVesselCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPreVesselCode
        '
        Me.txtPreVesselCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPreVesselCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPreVesselCode.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPreVesselCode.Location = New System.Drawing.Point(106, 21)
        Me.txtPreVesselCode.Name = "txtPreVesselCode"
        Me.txtPreVesselCode.Size = New System.Drawing.Size(150, 21)
        Me.txtPreVesselCode.TabIndex = 0
        '
        'lblFAX
        '
        Me.lblFAX.AutoSize = True
        Me.lblFAX.ForeColor = System.Drawing.Color.Blue
        Me.lblFAX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFAX.Location = New System.Drawing.Point(529, 201)
        Me.lblFAX.Name = "lblFAX"
        Me.lblFAX.Size = New System.Drawing.Size(33, 13)
        Me.lblFAX.TabIndex = 39
        Me.lblFAX.Text = "FAX :"
        Me.lblFAX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldraft
        '
        Me.lbldraft.AutoSize = True
        Me.lbldraft.ForeColor = System.Drawing.Color.Blue
        Me.lbldraft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbldraft.Location = New System.Drawing.Point(281, 201)
        Me.lbldraft.Name = "lbldraft"
        Me.lbldraft.Size = New System.Drawing.Size(49, 13)
        Me.lbldraft.TabIndex = 33
        Me.lbldraft.Text = "DRAFT :"
        Me.lbldraft.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTell
        '
        Me.lblTell.AutoSize = True
        Me.lblTell.ForeColor = System.Drawing.Color.Blue
        Me.lblTell.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTell.Location = New System.Drawing.Point(528, 173)
        Me.lblTell.Name = "lblTell"
        Me.lblTell.Size = New System.Drawing.Size(33, 13)
        Me.lblTell.TabIndex = 38
        Me.lblTell.Text = "TEL :"
        Me.lblTell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBM
        '
        Me.lblBM.AutoSize = True
        Me.lblBM.ForeColor = System.Drawing.Color.Blue
        Me.lblBM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBM.Location = New System.Drawing.Point(75, 226)
        Me.lblBM.Name = "lblBM"
        Me.lblBM.Size = New System.Drawing.Size(29, 13)
        Me.lblBM.TabIndex = 28
        Me.lblBM.Text = "BM :"
        Me.lblBM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLOA
        '
        Me.lblLOA.AutoSize = True
        Me.lblLOA.ForeColor = System.Drawing.Color.Blue
        Me.lblLOA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLOA.Location = New System.Drawing.Point(69, 200)
        Me.lblLOA.Name = "lblLOA"
        Me.lblLOA.Size = New System.Drawing.Size(34, 13)
        Me.lblLOA.TabIndex = 27
        Me.lblLOA.Text = "LOA :"
        Me.lblLOA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFax
        '
        Me.txtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFax.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtFax.ForeColor = System.Drawing.Color.Blue
        Me.txtFax.Location = New System.Drawing.Point(565, 198)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(104, 20)
        Me.txtFax.TabIndex = 18
        '
        'txtDRAFT
        '
        Me.txtDRAFT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDRAFT.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtDRAFT.ForeColor = System.Drawing.Color.Blue
        Me.txtDRAFT.Location = New System.Drawing.Point(332, 198)
        Me.txtDRAFT.Name = "txtDRAFT"
        Me.txtDRAFT.Size = New System.Drawing.Size(160, 20)
        Me.txtDRAFT.TabIndex = 12
        '
        'txtTell
        '
        Me.txtTell.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtTell.ForeColor = System.Drawing.Color.Blue
        Me.txtTell.Location = New System.Drawing.Point(565, 171)
        Me.txtTell.Name = "txtTell"
        Me.txtTell.Size = New System.Drawing.Size(104, 20)
        Me.txtTell.TabIndex = 17
        '
        'txtBM
        '
        Me.txtBM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBM.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtBM.ForeColor = System.Drawing.Color.Blue
        Me.txtBM.Location = New System.Drawing.Point(106, 224)
        Me.txtBM.Name = "txtBM"
        Me.txtBM.Size = New System.Drawing.Size(150, 20)
        Me.txtBM.TabIndex = 7
        '
        'txtLOA
        '
        Me.txtLOA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLOA.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtLOA.ForeColor = System.Drawing.Color.Blue
        Me.txtLOA.Location = New System.Drawing.Point(106, 198)
        Me.txtLOA.Name = "txtLOA"
        Me.txtLOA.Size = New System.Drawing.Size(150, 20)
        Me.txtLOA.TabIndex = 6
        '
        'TxtPreVesselName
        '
        Me.TxtPreVesselName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPreVesselName.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TxtPreVesselName.ForeColor = System.Drawing.Color.DarkRed
        Me.TxtPreVesselName.Location = New System.Drawing.Point(106, 48)
        Me.TxtPreVesselName.MaxLength = 50
        Me.TxtPreVesselName.Name = "TxtPreVesselName"
        Me.TxtPreVesselName.Size = New System.Drawing.Size(386, 20)
        Me.TxtPreVesselName.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(592, 234)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 20
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(509, 234)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblCALLSIGN
        '
        Me.lblCALLSIGN.AutoSize = True
        Me.lblCALLSIGN.ForeColor = System.Drawing.Color.Blue
        Me.lblCALLSIGN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCALLSIGN.Location = New System.Drawing.Point(274, 96)
        Me.lblCALLSIGN.Name = "lblCALLSIGN"
        Me.lblCALLSIGN.Size = New System.Drawing.Size(57, 13)
        Me.lblCALLSIGN.TabIndex = 29
        Me.lblCALLSIGN.Text = "Call_Sign :"
        Me.lblCALLSIGN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCallSign
        '
        Me.txtCallSign.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCallSign.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtCallSign.ForeColor = System.Drawing.Color.Blue
        Me.txtCallSign.Location = New System.Drawing.Point(332, 92)
        Me.txtCallSign.Name = "txtCallSign"
        Me.txtCallSign.Size = New System.Drawing.Size(160, 20)
        Me.txtCallSign.TabIndex = 8
        '
        'lblprevoyage
        '
        Me.lblprevoyage.AutoSize = True
        Me.lblprevoyage.ForeColor = System.Drawing.Color.DarkRed
        Me.lblprevoyage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblprevoyage.Location = New System.Drawing.Point(495, 52)
        Me.lblprevoyage.Name = "lblprevoyage"
        Me.lblprevoyage.Size = New System.Drawing.Size(68, 13)
        Me.lblprevoyage.TabIndex = 34
        Me.lblprevoyage.Text = "Pre Voyage :"
        Me.lblprevoyage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPreVoyage
        '
        Me.txtPreVoyage.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPreVoyage.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPreVoyage.ForeColor = System.Drawing.Color.DarkRed
        Me.txtPreVoyage.Location = New System.Drawing.Point(565, 48)
        Me.txtPreVoyage.Name = "txtPreVoyage"
        Me.txtPreVoyage.Size = New System.Drawing.Size(104, 20)
        Me.txtPreVoyage.TabIndex = 13
        '
        'txtEMAIL
        '
        Me.txtEMAIL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEMAIL.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtEMAIL.ForeColor = System.Drawing.Color.Blue
        Me.txtEMAIL.Location = New System.Drawing.Point(565, 145)
        Me.txtEMAIL.MaxLength = 50
        Me.txtEMAIL.Name = "txtEMAIL"
        Me.txtEMAIL.Size = New System.Drawing.Size(104, 20)
        Me.txtEMAIL.TabIndex = 16
        '
        'txtMOBILE
        '
        Me.txtMOBILE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMOBILE.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtMOBILE.ForeColor = System.Drawing.Color.Blue
        Me.txtMOBILE.Location = New System.Drawing.Point(565, 119)
        Me.txtMOBILE.MaxLength = 50
        Me.txtMOBILE.Name = "txtMOBILE"
        Me.txtMOBILE.Size = New System.Drawing.Size(104, 20)
        Me.txtMOBILE.TabIndex = 15
        '
        'txtTELEX
        '
        Me.txtTELEX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTELEX.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtTELEX.ForeColor = System.Drawing.Color.Blue
        Me.txtTELEX.Location = New System.Drawing.Point(565, 92)
        Me.txtTELEX.MaxLength = 50
        Me.txtTELEX.Name = "txtTELEX"
        Me.txtTELEX.Size = New System.Drawing.Size(104, 20)
        Me.txtTELEX.TabIndex = 14
        '
        'txtNATIONALITY
        '
        Me.txtNATIONALITY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNATIONALITY.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtNATIONALITY.ForeColor = System.Drawing.Color.Blue
        Me.txtNATIONALITY.Location = New System.Drawing.Point(106, 91)
        Me.txtNATIONALITY.MaxLength = 50
        Me.txtNATIONALITY.Name = "txtNATIONALITY"
        Me.txtNATIONALITY.Size = New System.Drawing.Size(150, 20)
        Me.txtNATIONALITY.TabIndex = 2
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.DarkRed
        Me.lblName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblName.Location = New System.Drawing.Point(39, 52)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(65, 13)
        Me.lblName.TabIndex = 22
        Me.lblName.Text = "Pre Vessell :"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgdPreVessel
        '
        Me.dgdPreVessel.AllowUserToAddRows = False
        Me.dgdPreVessel.AllowUserToDeleteRows = False
        Me.dgdPreVessel.AllowUserToResizeRows = False
        Me.dgdPreVessel.BackgroundColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdPreVessel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdPreVessel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdPreVessel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PRE_VESSEL_ID, Me.PRE_VESSEL_CODE, Me.PRE_VESSEL, Me.PRE_VESSEL_VOYAGE, Me.NATIONALITY, Me.CALL_SIGN, Me.BUILD, Me.CLASS1, Me.PUMP_CAPACITY, Me.SDWT, Me.GRT, Me.NRT, Me.LOA, Me.BM, Me.DRAFT, Me.TEL, Me.FAX, Me.TELEX, Me.MOBILE, Me.NumOfTransaction, Me.EMAIL, Me.Editable, Me.Continued, Me.Approve, Me.UserId, Me.UpdateTime})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdPreVessel.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgdPreVessel.Location = New System.Drawing.Point(7, 53)
        Me.dgdPreVessel.Name = "dgdPreVessel"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdPreVessel.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgdPreVessel.Size = New System.Drawing.Size(689, 189)
        Me.dgdPreVessel.TabIndex = 5
        '
        'PRE_VESSEL_ID
        '
        Me.PRE_VESSEL_ID.DataPropertyName = "PRE_VESSEL_ID"
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRE_VESSEL_ID.DefaultCellStyle = DataGridViewCellStyle11
        Me.PRE_VESSEL_ID.HeaderText = "PRE_VESSEL_ID"
        Me.PRE_VESSEL_ID.Name = "PRE_VESSEL_ID"
        Me.PRE_VESSEL_ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PRE_VESSEL_ID.Visible = False
        Me.PRE_VESSEL_ID.Width = 67
        '
        'PRE_VESSEL_CODE
        '
        Me.PRE_VESSEL_CODE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PRE_VESSEL_CODE.DataPropertyName = "PRE_VESSEL_CODE"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        Me.PRE_VESSEL_CODE.DefaultCellStyle = DataGridViewCellStyle13
        Me.PRE_VESSEL_CODE.HeaderText = "PRE-VESSEL CODE"
        Me.PRE_VESSEL_CODE.Name = "PRE_VESSEL_CODE"
        Me.PRE_VESSEL_CODE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PRE_VESSEL_CODE.Width = 133
        '
        'PRE_VESSEL
        '
        Me.PRE_VESSEL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PRE_VESSEL.DataPropertyName = "PRE_VESSEL"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        Me.PRE_VESSEL.DefaultCellStyle = DataGridViewCellStyle14
        Me.PRE_VESSEL.HeaderText = "PRE VESSEL"
        Me.PRE_VESSEL.Name = "PRE_VESSEL"
        Me.PRE_VESSEL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PRE_VESSEL.Width = 99
        '
        'PRE_VESSEL_VOYAGE
        '
        Me.PRE_VESSEL_VOYAGE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PRE_VESSEL_VOYAGE.DataPropertyName = "PRE_VESSEL_VOYAGE"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        Me.PRE_VESSEL_VOYAGE.DefaultCellStyle = DataGridViewCellStyle16
        Me.PRE_VESSEL_VOYAGE.HeaderText = "PRE VOYAGE"
        Me.PRE_VESSEL_VOYAGE.Name = "PRE_VESSEL_VOYAGE"
        Me.PRE_VESSEL_VOYAGE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PRE_VESSEL_VOYAGE.Width = 102
        '
        'NATIONALITY
        '
        Me.NATIONALITY.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NATIONALITY.DataPropertyName = "NATIONALITY"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        Me.NATIONALITY.DefaultCellStyle = DataGridViewCellStyle17
        Me.NATIONALITY.HeaderText = "NATIONALITY"
        Me.NATIONALITY.Name = "NATIONALITY"
        Me.NATIONALITY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.NATIONALITY.Width = 114
        '
        'CALL_SIGN
        '
        Me.CALL_SIGN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CALL_SIGN.DataPropertyName = "CALL_SIGN"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        Me.CALL_SIGN.DefaultCellStyle = DataGridViewCellStyle19
        Me.CALL_SIGN.HeaderText = "CALL SIGN"
        Me.CALL_SIGN.Name = "CALL_SIGN"
        Me.CALL_SIGN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.CALL_SIGN.Width = 88
        '
        'BUILD
        '
        Me.BUILD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BUILD.DataPropertyName = "BUILD"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        Me.BUILD.DefaultCellStyle = DataGridViewCellStyle20
        Me.BUILD.HeaderText = "BUILD"
        Me.BUILD.Name = "BUILD"
        Me.BUILD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.BUILD.Width = 69
        '
        'CLASS1
        '
        Me.CLASS1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CLASS1.DataPropertyName = "CLASS"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        Me.CLASS1.DefaultCellStyle = DataGridViewCellStyle21
        Me.CLASS1.HeaderText = "CLASS"
        Me.CLASS1.Name = "CLASS1"
        Me.CLASS1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.CLASS1.Width = 71
        '
        'PUMP_CAPACITY
        '
        Me.PUMP_CAPACITY.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.PUMP_CAPACITY.DataPropertyName = "PUMP_CAPACITY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.PUMP_CAPACITY.DefaultCellStyle = DataGridViewCellStyle2
        Me.PUMP_CAPACITY.HeaderText = "PUMP_CAPACITY"
        Me.PUMP_CAPACITY.Name = "PUMP_CAPACITY"
        Me.PUMP_CAPACITY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PUMP_CAPACITY.Width = 134
        '
        'SDWT
        '
        Me.SDWT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SDWT.DataPropertyName = "SDWT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        Me.SDWT.DefaultCellStyle = DataGridViewCellStyle3
        Me.SDWT.HeaderText = "SDWT"
        Me.SDWT.Name = "SDWT"
        Me.SDWT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SDWT.Width = 50
        '
        'GRT
        '
        Me.GRT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.GRT.DataPropertyName = "GRT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.GRT.DefaultCellStyle = DataGridViewCellStyle4
        Me.GRT.HeaderText = "GRT"
        Me.GRT.Name = "GRT"
        Me.GRT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GRT.Width = 39
        '
        'NRT
        '
        Me.NRT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NRT.DataPropertyName = "NRT"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        Me.NRT.DefaultCellStyle = DataGridViewCellStyle5
        Me.NRT.HeaderText = "NRT"
        Me.NRT.Name = "NRT"
        Me.NRT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.NRT.Width = 58
        '
        'LOA
        '
        Me.LOA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LOA.DataPropertyName = "LOA"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.LOA.DefaultCellStyle = DataGridViewCellStyle6
        Me.LOA.HeaderText = "LOA"
        Me.LOA.Name = "LOA"
        Me.LOA.Width = 56
        '
        'BM
        '
        Me.BM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BM.DataPropertyName = "BM"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.BM.DefaultCellStyle = DataGridViewCellStyle9
        Me.BM.HeaderText = "BM"
        Me.BM.Name = "BM"
        Me.BM.Width = 50
        '
        'DRAFT
        '
        Me.DRAFT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DRAFT.DataPropertyName = "DRAFT"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        Me.DRAFT.DefaultCellStyle = DataGridViewCellStyle10
        Me.DRAFT.HeaderText = "DRAFT"
        Me.DRAFT.Name = "DRAFT"
        Me.DRAFT.Width = 73
        '
        'TEL
        '
        Me.TEL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.TEL.DataPropertyName = "TEL"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        Me.TEL.DefaultCellStyle = DataGridViewCellStyle12
        Me.TEL.HeaderText = "TEL"
        Me.TEL.Name = "TEL"
        Me.TEL.Width = 55
        '
        'FAX
        '
        Me.FAX.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FAX.DataPropertyName = "FAX"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        Me.FAX.DefaultCellStyle = DataGridViewCellStyle15
        Me.FAX.HeaderText = "FAX"
        Me.FAX.Name = "FAX"
        Me.FAX.Width = 55
        '
        'TELEX
        '
        Me.TELEX.DataPropertyName = "TELEX"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        Me.TELEX.DefaultCellStyle = DataGridViewCellStyle18
        Me.TELEX.HeaderText = "TELEX"
        Me.TELEX.Name = "TELEX"
        '
        'MOBILE
        '
        Me.MOBILE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.MOBILE.DataPropertyName = "MOBILE"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        Me.MOBILE.DefaultCellStyle = DataGridViewCellStyle22
        Me.MOBILE.HeaderText = "MOBILE"
        Me.MOBILE.Name = "MOBILE"
        Me.MOBILE.Width = 78
        '
        'NumOfTransaction
        '
        Me.NumOfTransaction.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.NumOfTransaction.DataPropertyName = "NumOfTransaction"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.White
        Me.NumOfTransaction.DefaultCellStyle = DataGridViewCellStyle23
        Me.NumOfTransaction.HeaderText = "Num Of Transactions"
        Me.NumOfTransaction.Name = "NumOfTransaction"
        Me.NumOfTransaction.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.NumOfTransaction.Width = 138
        '
        'EMAIL
        '
        Me.EMAIL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.EMAIL.DataPropertyName = "EMAIL"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        Me.EMAIL.DefaultCellStyle = DataGridViewCellStyle24
        Me.EMAIL.HeaderText = "EMAIL"
        Me.EMAIL.Name = "EMAIL"
        Me.EMAIL.Width = 69
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Editable.Visible = False
        Me.Editable.Width = 59
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Visible = False
        Me.Continued.Width = 89
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle25.NullValue = False
        Me.Approve.DefaultCellStyle = DataGridViewCellStyle25
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Approve.Width = 79
        '
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle26
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UserId.Width = 76
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle27
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.UpdateTime.Width = 96
        '
        'cmdFind
        '
        Me.cmdFind.ForeColor = System.Drawing.Color.Blue
        Me.cmdFind.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdFind.Location = New System.Drawing.Point(619, 26)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(77, 21)
        Me.cmdFind.TabIndex = 4
        Me.cmdFind.Text = "&Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtPreVessel
        '
        Me.txtPreVessel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtPreVessel.Location = New System.Drawing.Point(132, 25)
        Me.txtPreVessel.Name = "txtPreVessel"
        Me.txtPreVessel.Size = New System.Drawing.Size(464, 20)
        Me.txtPreVessel.TabIndex = 3
        '
        'cboFind
        '
        Me.cboFind.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(7, 25)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(119, 22)
        Me.cboFind.TabIndex = 2
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuDisplay, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(710, 24)
        Me.MenuStrip.TabIndex = 1
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuAdd
        '
        Me.smnuAdd.ForeColor = System.Drawing.Color.Maroon
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        '
        'smnuEdit
        '
        Me.smnuEdit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuDelete
        '
        Me.smnuDelete.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(50, 20)
        Me.smnuDelete.Text = "&Delete"
        '
        'smnuDisplay
        '
        Me.smnuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuDisplayPRE_VESSEL_CODE, Me.smnuDisplayPRE_VESSEL, Me.smnuDisplayPRE_VOYAGE, Me.smnuDisplayNATIONALITY, Me.smnuDisplayCALL_SIGN, Me.smnuDisplayBUILD, Me.smnuDisplayCLASS, Me.smnuDisplayPUMP_CAPACITY, Me.smnuDisplaySDWT, Me.smnuDisplayGRT, Me.smnuDisplayNRT, Me.smnuDisplayLOA, Me.smnuDisplayBM, Me.smnuDisplayDRAFT, Me.smnuDisplayTEL, Me.smnuDisplayFAX, Me.smnuDisplayTELEX, Me.smnuDisplayMOBIL, Me.smnuDisplayEMAIL, Me.smnuDisplayAPPROVE, Me.smnuDisplayUSERID, Me.smnuDisplayUPDATETIME})
        Me.smnuDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.smnuDisplay.Name = "smnuDisplay"
        Me.smnuDisplay.Size = New System.Drawing.Size(41, 20)
        Me.smnuDisplay.Text = "&View"
        '
        'smnuDisplayPRE_VESSEL_CODE
        '
        Me.smnuDisplayPRE_VESSEL_CODE.Name = "smnuDisplayPRE_VESSEL_CODE"
        Me.smnuDisplayPRE_VESSEL_CODE.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayPRE_VESSEL_CODE.Text = "&PRE_VESSEL_CODE"
        '
        'smnuDisplayPRE_VESSEL
        '
        Me.smnuDisplayPRE_VESSEL.Name = "smnuDisplayPRE_VESSEL"
        Me.smnuDisplayPRE_VESSEL.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayPRE_VESSEL.Text = "PRE_VESSEL"
        '
        'smnuDisplayPRE_VOYAGE
        '
        Me.smnuDisplayPRE_VOYAGE.Name = "smnuDisplayPRE_VOYAGE"
        Me.smnuDisplayPRE_VOYAGE.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayPRE_VOYAGE.Text = "PRE_VOYAGE"
        '
        'smnuDisplayNATIONALITY
        '
        Me.smnuDisplayNATIONALITY.Name = "smnuDisplayNATIONALITY"
        Me.smnuDisplayNATIONALITY.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayNATIONALITY.Text = "NATIONALITY"
        '
        'smnuDisplayCALL_SIGN
        '
        Me.smnuDisplayCALL_SIGN.Name = "smnuDisplayCALL_SIGN"
        Me.smnuDisplayCALL_SIGN.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayCALL_SIGN.Text = "CALL_SIGN"
        '
        'smnuDisplayBUILD
        '
        Me.smnuDisplayBUILD.Name = "smnuDisplayBUILD"
        Me.smnuDisplayBUILD.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayBUILD.Text = "BUILD"
        '
        'smnuDisplayCLASS
        '
        Me.smnuDisplayCLASS.Name = "smnuDisplayCLASS"
        Me.smnuDisplayCLASS.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayCLASS.Text = "CLASS"
        '
        'smnuDisplayPUMP_CAPACITY
        '
        Me.smnuDisplayPUMP_CAPACITY.Name = "smnuDisplayPUMP_CAPACITY"
        Me.smnuDisplayPUMP_CAPACITY.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayPUMP_CAPACITY.Text = "PUMP_CAPACITY"
        '
        'smnuDisplaySDWT
        '
        Me.smnuDisplaySDWT.Name = "smnuDisplaySDWT"
        Me.smnuDisplaySDWT.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplaySDWT.Text = "SDWT"
        '
        'smnuDisplayGRT
        '
        Me.smnuDisplayGRT.Name = "smnuDisplayGRT"
        Me.smnuDisplayGRT.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayGRT.Text = "GRT"
        '
        'smnuDisplayNRT
        '
        Me.smnuDisplayNRT.Name = "smnuDisplayNRT"
        Me.smnuDisplayNRT.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayNRT.Text = "NRT"
        '
        'smnuDisplayLOA
        '
        Me.smnuDisplayLOA.Name = "smnuDisplayLOA"
        Me.smnuDisplayLOA.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayLOA.Text = "LOA"
        '
        'smnuDisplayBM
        '
        Me.smnuDisplayBM.Name = "smnuDisplayBM"
        Me.smnuDisplayBM.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayBM.Text = "BM"
        '
        'smnuDisplayDRAFT
        '
        Me.smnuDisplayDRAFT.Name = "smnuDisplayDRAFT"
        Me.smnuDisplayDRAFT.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayDRAFT.Text = "DRAFT"
        '
        'smnuDisplayTEL
        '
        Me.smnuDisplayTEL.Name = "smnuDisplayTEL"
        Me.smnuDisplayTEL.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayTEL.Text = "TEL"
        '
        'smnuDisplayFAX
        '
        Me.smnuDisplayFAX.Name = "smnuDisplayFAX"
        Me.smnuDisplayFAX.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayFAX.Text = "FAX"
        '
        'smnuDisplayTELEX
        '
        Me.smnuDisplayTELEX.Name = "smnuDisplayTELEX"
        Me.smnuDisplayTELEX.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayTELEX.Text = "TELEX"
        '
        'smnuDisplayMOBIL
        '
        Me.smnuDisplayMOBIL.Name = "smnuDisplayMOBIL"
        Me.smnuDisplayMOBIL.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayMOBIL.Text = "MOBILE"
        '
        'smnuDisplayEMAIL
        '
        Me.smnuDisplayEMAIL.Name = "smnuDisplayEMAIL"
        Me.smnuDisplayEMAIL.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayEMAIL.Text = "EMAIL"
        '
        'smnuDisplayAPPROVE
        '
        Me.smnuDisplayAPPROVE.Name = "smnuDisplayAPPROVE"
        Me.smnuDisplayAPPROVE.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayAPPROVE.Text = "APPROVE"
        '
        'smnuDisplayUSERID
        '
        Me.smnuDisplayUSERID.Name = "smnuDisplayUSERID"
        Me.smnuDisplayUSERID.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayUSERID.Text = "USERID"
        '
        'smnuDisplayUPDATETIME
        '
        Me.smnuDisplayUPDATETIME.Name = "smnuDisplayUPDATETIME"
        Me.smnuDisplayUPDATETIME.Size = New System.Drawing.Size(179, 22)
        Me.smnuDisplayUPDATETIME.Text = "UPDATETIME"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        '
        'frmListPreVessel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 520)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdPreVessel)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtPreVessel)
        Me.Controls.Add(Me.cboFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmListPreVessel"
        Me.Text = "List Of Pre-Vessel"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdPreVessel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

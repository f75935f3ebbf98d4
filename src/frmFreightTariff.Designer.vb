Partial Class frmFreightTariff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grpWUSTariff = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.cboWUSPOD = New System.Windows.Forms.ComboBox
        Me.cboWUSPOL = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.dtpWUSDate = New System.Windows.Forms.DateTimePicker
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.txtWUSMarketCode = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmdWUSOk = New System.Windows.Forms.Button
        Me.grpAMETariff = New System.Windows.Forms.GroupBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.TextBox83 = New System.Windows.Forms.TextBox
        Me.TextBox84 = New System.Windows.Forms.TextBox
        Me.TextBox85 = New System.Windows.Forms.TextBox
        Me.TextBox86 = New System.Windows.Forms.TextBox
        Me.TextBox87 = New System.Windows.Forms.TextBox
        Me.TextBox88 = New System.Windows.Forms.TextBox
        Me.TextBox89 = New System.Windows.Forms.TextBox
        Me.cboAMEPOD = New System.Windows.Forms.ComboBox
        Me.cboAMEPOL = New System.Windows.Forms.ComboBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.dtpAMEDate = New System.Windows.Forms.DateTimePicker
        Me.TextBox90 = New System.Windows.Forms.TextBox
        Me.TextBox91 = New System.Windows.Forms.TextBox
        Me.txtAMEMarketCode = New System.Windows.Forms.TextBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.cmdAMEOk = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabEUS = New System.Windows.Forms.TabPage
        Me.EUSFraupdate = New System.Windows.Forms.GroupBox
        Me.Label219 = New System.Windows.Forms.Label
        Me.EUSdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label220 = New System.Windows.Forms.Label
        Me.EUStxtTariffREF = New System.Windows.Forms.TextBox
        Me.EUSdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label193 = New System.Windows.Forms.Label
        Me.grpEUSTariff = New System.Windows.Forms.GroupBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.EUStxt40RH = New System.Windows.Forms.TextBox
        Me.EUStxt40RF = New System.Windows.Forms.TextBox
        Me.EUStxt20RF = New System.Windows.Forms.TextBox
        Me.EUStxt45HC = New System.Windows.Forms.TextBox
        Me.EUStxt40HC = New System.Windows.Forms.TextBox
        Me.EUStxt40GP = New System.Windows.Forms.TextBox
        Me.EUStxt20GP = New System.Windows.Forms.TextBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.EUSdtpDate = New System.Windows.Forms.DateTimePicker
        Me.EUStxtPOD = New System.Windows.Forms.TextBox
        Me.EUStxtPOL = New System.Windows.Forms.TextBox
        Me.EUStxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.cmdEUSCancel = New System.Windows.Forms.Button
        Me.cmdEUSOk = New System.Windows.Forms.Button
        Me.dgdEUS = New System.Windows.Forms.DataGridView
        Me.EUSFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EUSApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmEUS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EUSExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.TabAFR = New System.Windows.Forms.TabPage
        Me.dgdAFR = New System.Windows.Forms.DataGridView
        Me.AFRFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AFRApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmAFR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AFRExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.AFRFraupdate = New System.Windows.Forms.GroupBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.AFRdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label196 = New System.Windows.Forms.Label
        Me.AFRdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label113 = New System.Windows.Forms.Label
        Me.grpAFRTariff = New System.Windows.Forms.GroupBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.AFRtxt40RH = New System.Windows.Forms.TextBox
        Me.AFRtxt40RF = New System.Windows.Forms.TextBox
        Me.AFRtxt20RF = New System.Windows.Forms.TextBox
        Me.AFRtxt45HC = New System.Windows.Forms.TextBox
        Me.AFRtxt40HC = New System.Windows.Forms.TextBox
        Me.AFRtxt40GP = New System.Windows.Forms.TextBox
        Me.AFRtxt20GP = New System.Windows.Forms.TextBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.AFRdtpDate = New System.Windows.Forms.DateTimePicker
        Me.AFRtxtPOD = New System.Windows.Forms.TextBox
        Me.AFRtxtTariffREF = New System.Windows.Forms.TextBox
        Me.AFRtxtPOL = New System.Windows.Forms.TextBox
        Me.AFRtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.cmdAFRCancel = New System.Windows.Forms.Button
        Me.cmdAFROk = New System.Windows.Forms.Button
        Me.TabIND = New System.Windows.Forms.TabPage
        Me.dgdIND = New System.Windows.Forms.DataGridView
        Me.INDFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.INDApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmIND = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.INDExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.INDFraupdate = New System.Windows.Forms.GroupBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.INDdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label208 = New System.Windows.Forms.Label
        Me.INDtxtTariffREF = New System.Windows.Forms.TextBox
        Me.INDdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label119 = New System.Windows.Forms.Label
        Me.grpINDTariff = New System.Windows.Forms.GroupBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.INDtxt40RH = New System.Windows.Forms.TextBox
        Me.INDtxt40RF = New System.Windows.Forms.TextBox
        Me.INDtxt20RF = New System.Windows.Forms.TextBox
        Me.INDtxt45HC = New System.Windows.Forms.TextBox
        Me.INDtxt40HC = New System.Windows.Forms.TextBox
        Me.INDtxt40GP = New System.Windows.Forms.TextBox
        Me.INDtxt20GP = New System.Windows.Forms.TextBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.INDdtpDate = New System.Windows.Forms.DateTimePicker
        Me.INDtxtPOD = New System.Windows.Forms.TextBox
        Me.INDtxtPOL = New System.Windows.Forms.TextBox
        Me.INDtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.cmdINDCancel = New System.Windows.Forms.Button
        Me.cmdINDOk = New System.Windows.Forms.Button
        Me.TabMED = New System.Windows.Forms.TabPage
        Me.dgdMED = New System.Windows.Forms.DataGridView
        Me.MEDFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEDApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmMED = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MEDExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.MEDFraupdate = New System.Windows.Forms.GroupBox
        Me.Label211 = New System.Windows.Forms.Label
        Me.MEDdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label212 = New System.Windows.Forms.Label
        Me.MEDtxtTariffREF = New System.Windows.Forms.TextBox
        Me.MEDdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label121 = New System.Windows.Forms.Label
        Me.grpMEDTariff = New System.Windows.Forms.GroupBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.MEDtxt40RH = New System.Windows.Forms.TextBox
        Me.MEDtxt40RF = New System.Windows.Forms.TextBox
        Me.MEDtxt20RF = New System.Windows.Forms.TextBox
        Me.MEDtxt45HC = New System.Windows.Forms.TextBox
        Me.MEDtxt40HC = New System.Windows.Forms.TextBox
        Me.MEDtxt40GP = New System.Windows.Forms.TextBox
        Me.MEDtxt20GP = New System.Windows.Forms.TextBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.MEDdtpDate = New System.Windows.Forms.DateTimePicker
        Me.MEDtxtPOD = New System.Windows.Forms.TextBox
        Me.MEDtxtPOL = New System.Windows.Forms.TextBox
        Me.MEDtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.cmdMEDCancel = New System.Windows.Forms.Button
        Me.cmdMEDOk = New System.Windows.Forms.Button
        Me.TabSEA = New System.Windows.Forms.TabPage
        Me.dgdSEA = New System.Windows.Forms.DataGridView
        Me.SEAFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEADate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEADateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEATariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEADateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEARF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEARF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEARH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SEAApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmSEA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SEAExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.SEAFraupdate = New System.Windows.Forms.GroupBox
        Me.Label215 = New System.Windows.Forms.Label
        Me.SEAdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label216 = New System.Windows.Forms.Label
        Me.SEAtxtTariffREF = New System.Windows.Forms.TextBox
        Me.SEAdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label123 = New System.Windows.Forms.Label
        Me.grpSEATariff = New System.Windows.Forms.GroupBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.SEAtxt40RH = New System.Windows.Forms.TextBox
        Me.SEAtxt40RF = New System.Windows.Forms.TextBox
        Me.SEAtxt20RF = New System.Windows.Forms.TextBox
        Me.SEAtxt45HC = New System.Windows.Forms.TextBox
        Me.SEAtxt40HC = New System.Windows.Forms.TextBox
        Me.SEAtxt40GP = New System.Windows.Forms.TextBox
        Me.SEAtxt20GP = New System.Windows.Forms.TextBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.SEAdtpDate = New System.Windows.Forms.DateTimePicker
        Me.SEAtxtPOD = New System.Windows.Forms.TextBox
        Me.SEAtxtPOL = New System.Windows.Forms.TextBox
        Me.SEAtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.cmdSEACancel = New System.Windows.Forms.Button
        Me.cmdSEAOk = New System.Windows.Forms.Button
        Me.TabCHI = New System.Windows.Forms.TabPage
        Me.dgdCHI = New System.Windows.Forms.DataGridView
        Me.CHIFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHITariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHIApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmCHI = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CHIExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.CHIFraupdate = New System.Windows.Forms.GroupBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.CHidtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label202 = New System.Windows.Forms.Label
        Me.CHitxtTariffREF = New System.Windows.Forms.TextBox
        Me.CHIdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label116 = New System.Windows.Forms.Label
        Me.grpCHITariff = New System.Windows.Forms.GroupBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.CHItxt40RH = New System.Windows.Forms.TextBox
        Me.CHItxt40RF = New System.Windows.Forms.TextBox
        Me.CHItxt20RF = New System.Windows.Forms.TextBox
        Me.CHItxt45HC = New System.Windows.Forms.TextBox
        Me.CHItxt40HC = New System.Windows.Forms.TextBox
        Me.CHItxt40GP = New System.Windows.Forms.TextBox
        Me.CHItxt20GP = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.CHIdtpDate = New System.Windows.Forms.DateTimePicker
        Me.CHItxtPOD = New System.Windows.Forms.TextBox
        Me.CHItxtPOL = New System.Windows.Forms.TextBox
        Me.CHItxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.cmdCHICancel = New System.Windows.Forms.Button
        Me.cmdCHIOk = New System.Windows.Forms.Button
        Me.TabMid = New System.Windows.Forms.TabPage
        Me.dgdMID = New System.Windows.Forms.DataGridView
        Me.MIDFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MIDApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmMID = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MIDExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.MIDFraupdate = New System.Windows.Forms.GroupBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.MIDdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label214 = New System.Windows.Forms.Label
        Me.MIDtxtTariffREF = New System.Windows.Forms.TextBox
        Me.MIDdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label122 = New System.Windows.Forms.Label
        Me.grpMIDTariff = New System.Windows.Forms.GroupBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.MIDtxt40RH = New System.Windows.Forms.TextBox
        Me.MIDtxt40RF = New System.Windows.Forms.TextBox
        Me.MIDtxt20RF = New System.Windows.Forms.TextBox
        Me.MIDtxt45HC = New System.Windows.Forms.TextBox
        Me.MIDtxt40HC = New System.Windows.Forms.TextBox
        Me.MIDtxt40GP = New System.Windows.Forms.TextBox
        Me.MIDtxt20GP = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.MIDdtpDate = New System.Windows.Forms.DateTimePicker
        Me.MIDtxtPOD = New System.Windows.Forms.TextBox
        Me.MIDtxtPOL = New System.Windows.Forms.TextBox
        Me.MIDtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.cmdMIDCancel = New System.Windows.Forms.Button
        Me.cmdMIDOk = New System.Windows.Forms.Button
        Me.TabAUS = New System.Windows.Forms.TabPage
        Me.dgdAUS = New System.Windows.Forms.DataGridView
        Me.AUSFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AUSApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmAUS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AUSExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.AUSFraupdate = New System.Windows.Forms.GroupBox
        Me.Label197 = New System.Windows.Forms.Label
        Me.AUSdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label198 = New System.Windows.Forms.Label
        Me.AUStxtTariffREF = New System.Windows.Forms.TextBox
        Me.AUSdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label114 = New System.Windows.Forms.Label
        Me.grpAUSTariff = New System.Windows.Forms.GroupBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.AUStxt40RH = New System.Windows.Forms.TextBox
        Me.AUStxt40RF = New System.Windows.Forms.TextBox
        Me.AUStxt20RF = New System.Windows.Forms.TextBox
        Me.AUStxt45HC = New System.Windows.Forms.TextBox
        Me.AUStxt40HC = New System.Windows.Forms.TextBox
        Me.AUStxt40GP = New System.Windows.Forms.TextBox
        Me.AUStxt20GP = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.AUSdtpDate = New System.Windows.Forms.DateTimePicker
        Me.AUStxtPOD = New System.Windows.Forms.TextBox
        Me.AUStxtPOL = New System.Windows.Forms.TextBox
        Me.AUStxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.cmdAUSCancel = New System.Windows.Forms.Button
        Me.cmdAUSOk = New System.Windows.Forms.Button
        Me.TabCan = New System.Windows.Forms.TabPage
        Me.dgdCAN = New System.Windows.Forms.DataGridView
        Me.CANFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CANApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmCAN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CANExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.CANFraupdate = New System.Windows.Forms.GroupBox
        Me.Label199 = New System.Windows.Forms.Label
        Me.CANdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label200 = New System.Windows.Forms.Label
        Me.CANtxtTariffREF = New System.Windows.Forms.TextBox
        Me.CANdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label115 = New System.Windows.Forms.Label
        Me.grpCANTariff = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.CANtxt40RH = New System.Windows.Forms.TextBox
        Me.CANtxt40RF = New System.Windows.Forms.TextBox
        Me.CANtxt20RF = New System.Windows.Forms.TextBox
        Me.CANtxt45HC = New System.Windows.Forms.TextBox
        Me.CANtxt40HC = New System.Windows.Forms.TextBox
        Me.CANtxt40GP = New System.Windows.Forms.TextBox
        Me.CANtxt20GP = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.CANdtpDate = New System.Windows.Forms.DateTimePicker
        Me.CANtxtPOD = New System.Windows.Forms.TextBox
        Me.CANtxtPOL = New System.Windows.Forms.TextBox
        Me.CANtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.cmdCANCancel = New System.Windows.Forms.Button
        Me.cmdCANOk = New System.Windows.Forms.Button
        Me.TabWUS = New System.Windows.Forms.TabPage
        Me.dgdWUS = New System.Windows.Forms.DataGridView
        Me.WUSFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WUSApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmWUS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WUSExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.WUSFraupdate = New System.Windows.Forms.GroupBox
        Me.Label221 = New System.Windows.Forms.Label
        Me.WUSdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label222 = New System.Windows.Forms.Label
        Me.WUStxtTariffREF = New System.Windows.Forms.TextBox
        Me.WUSdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label194 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.WUStxt40RH = New System.Windows.Forms.TextBox
        Me.WUStxt40RF = New System.Windows.Forms.TextBox
        Me.WUStxt20RF = New System.Windows.Forms.TextBox
        Me.WUStxt45HC = New System.Windows.Forms.TextBox
        Me.WUStxt40HC = New System.Windows.Forms.TextBox
        Me.WUStxt40GP = New System.Windows.Forms.TextBox
        Me.WUStxt20GP = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.WUSdtpDate = New System.Windows.Forms.DateTimePicker
        Me.WUStxtPOD = New System.Windows.Forms.TextBox
        Me.WUStxtPOL = New System.Windows.Forms.TextBox
        Me.WUStxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmdWUSOk1 = New System.Windows.Forms.Button
        Me.cmdWUSCancel = New System.Windows.Forms.Button
        Me.TabEUR = New System.Windows.Forms.TabPage
        Me.EURFraupdate = New System.Windows.Forms.GroupBox
        Me.Label203 = New System.Windows.Forms.Label
        Me.EURdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label204 = New System.Windows.Forms.Label
        Me.EURtxtTariffREF = New System.Windows.Forms.TextBox
        Me.EURdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label117 = New System.Windows.Forms.Label
        Me.grpEURTariff = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.EURtxt40RH = New System.Windows.Forms.TextBox
        Me.EURtxt40RF = New System.Windows.Forms.TextBox
        Me.EURtxt20RF = New System.Windows.Forms.TextBox
        Me.EURtxt45HC = New System.Windows.Forms.TextBox
        Me.EURtxt40HC = New System.Windows.Forms.TextBox
        Me.EURtxt40GP = New System.Windows.Forms.TextBox
        Me.EURtxt20GP = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.EURdtpDate = New System.Windows.Forms.DateTimePicker
        Me.EURtxtPOD = New System.Windows.Forms.TextBox
        Me.EURtxtPOL = New System.Windows.Forms.TextBox
        Me.EURtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdEURCancel = New System.Windows.Forms.Button
        Me.cmdEUROk = New System.Windows.Forms.Button
        Me.dgdEUR = New System.Windows.Forms.DataGridView
        Me.ctmEUR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportEXCELToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabHKG = New System.Windows.Forms.TabPage
        Me.dgdHKG = New System.Windows.Forms.DataGridView
        Me.HKGFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HKGApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmHKG = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HKGExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.HKGFraupdate = New System.Windows.Forms.GroupBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.HKGdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label206 = New System.Windows.Forms.Label
        Me.HKGtxtTariffREF = New System.Windows.Forms.TextBox
        Me.HKGdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label118 = New System.Windows.Forms.Label
        Me.grpHKGTariff = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.HKGtxt40RH = New System.Windows.Forms.TextBox
        Me.HKGtxt40RF = New System.Windows.Forms.TextBox
        Me.HKGtxt20RF = New System.Windows.Forms.TextBox
        Me.HKGtxt45HC = New System.Windows.Forms.TextBox
        Me.HKGtxt40HC = New System.Windows.Forms.TextBox
        Me.HKGtxt40GP = New System.Windows.Forms.TextBox
        Me.HKGtxt20GP = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.HKGdtpDate = New System.Windows.Forms.DateTimePicker
        Me.HKGtxtPOD = New System.Windows.Forms.TextBox
        Me.HKGtxtPOL = New System.Windows.Forms.TextBox
        Me.HKGtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.cmdHKGCancel = New System.Windows.Forms.Button
        Me.cmdHKGOk = New System.Windows.Forms.Button
        Me.TabITA = New System.Windows.Forms.TabPage
        Me.dgdITA = New System.Windows.Forms.DataGridView
        Me.ITAFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITADate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITADateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITATariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITADateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITARF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITARF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITARH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITAApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmITA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ITAExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.ITAFraupdate = New System.Windows.Forms.GroupBox
        Me.Label209 = New System.Windows.Forms.Label
        Me.ITAdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label210 = New System.Windows.Forms.Label
        Me.ITAtxtTariffREF = New System.Windows.Forms.TextBox
        Me.ITAdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label120 = New System.Windows.Forms.Label
        Me.grpITATariff = New System.Windows.Forms.GroupBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.ITAtxt40RH = New System.Windows.Forms.TextBox
        Me.ITAtxt40RF = New System.Windows.Forms.TextBox
        Me.ITAtxt20RF = New System.Windows.Forms.TextBox
        Me.ITAtxt45HC = New System.Windows.Forms.TextBox
        Me.ITAtxt40HC = New System.Windows.Forms.TextBox
        Me.ITAtxt40GP = New System.Windows.Forms.TextBox
        Me.ITAtxt20GP = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.ITAdtpDate = New System.Windows.Forms.DateTimePicker
        Me.ITAtxtPOD = New System.Windows.Forms.TextBox
        Me.ITAtxtPOL = New System.Windows.Forms.TextBox
        Me.ITAtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.cmdITACancel = New System.Windows.Forms.Button
        Me.cmdITAOk = New System.Windows.Forms.Button
        Me.TabSCA = New System.Windows.Forms.TabPage
        Me.dgdSCA = New System.Windows.Forms.DataGridView
        Me.SCAFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCADate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCADateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCATariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCADateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCARF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCARF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCARH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SCAApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ctmSCA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SCAExportEXCEL = New System.Windows.Forms.ToolStripMenuItem
        Me.SCAFraupdate = New System.Windows.Forms.GroupBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.SCAdtpDateREF = New System.Windows.Forms.DateTimePicker
        Me.Label218 = New System.Windows.Forms.Label
        Me.SCAtxtTariffREF = New System.Windows.Forms.TextBox
        Me.SCAdtpDateExp = New System.Windows.Forms.DateTimePicker
        Me.Label192 = New System.Windows.Forms.Label
        Me.grpSCATariff = New System.Windows.Forms.GroupBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.SCAtxt40RH = New System.Windows.Forms.TextBox
        Me.SCAtxt40RF = New System.Windows.Forms.TextBox
        Me.SCAtxt20RF = New System.Windows.Forms.TextBox
        Me.SCAtxt45HC = New System.Windows.Forms.TextBox
        Me.SCAtxt40HC = New System.Windows.Forms.TextBox
        Me.SCAtxt40GP = New System.Windows.Forms.TextBox
        Me.SCAtxt20GP = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.SCAdtpDate = New System.Windows.Forms.DateTimePicker
        Me.SCAtxtPOD = New System.Windows.Forms.TextBox
        Me.SCAtxtPOL = New System.Windows.Forms.TextBox
        Me.SCAtxtMarketCode = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.cmdSCACancel = New System.Windows.Forms.Button
        Me.cmdSCAOk = New System.Windows.Forms.Button
        Me.EURFreightTariffID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURMarketCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURDateExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURPOL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURPOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURTariffREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURDateREF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURGP20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURGP40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURHC40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURHC45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURRF20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURRF40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURRH40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURUpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EURApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.grpWUSTariff.SuspendLayout()
        Me.grpAMETariff.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabEUS.SuspendLayout()
        Me.EUSFraupdate.SuspendLayout()
        Me.grpEUSTariff.SuspendLayout()
        CType(Me.dgdEUS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmEUS.SuspendLayout()
        Me.TabAFR.SuspendLayout()
        CType(Me.dgdAFR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmAFR.SuspendLayout()
        Me.AFRFraupdate.SuspendLayout()
        Me.grpAFRTariff.SuspendLayout()
        Me.TabIND.SuspendLayout()
        CType(Me.dgdIND, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmIND.SuspendLayout()
        Me.INDFraupdate.SuspendLayout()
        Me.grpINDTariff.SuspendLayout()
        Me.TabMED.SuspendLayout()
        CType(Me.dgdMED, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmMED.SuspendLayout()
        Me.MEDFraupdate.SuspendLayout()
        Me.grpMEDTariff.SuspendLayout()
        Me.TabSEA.SuspendLayout()
        CType(Me.dgdSEA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmSEA.SuspendLayout()
        Me.SEAFraupdate.SuspendLayout()
        Me.grpSEATariff.SuspendLayout()
        Me.TabCHI.SuspendLayout()
        CType(Me.dgdCHI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmCHI.SuspendLayout()
        Me.CHIFraupdate.SuspendLayout()
        Me.grpCHITariff.SuspendLayout()
        Me.TabMid.SuspendLayout()
        CType(Me.dgdMID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmMID.SuspendLayout()
        Me.MIDFraupdate.SuspendLayout()
        Me.grpMIDTariff.SuspendLayout()
        Me.TabAUS.SuspendLayout()
        CType(Me.dgdAUS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmAUS.SuspendLayout()
        Me.AUSFraupdate.SuspendLayout()
        Me.grpAUSTariff.SuspendLayout()
        Me.TabCan.SuspendLayout()
        CType(Me.dgdCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmCAN.SuspendLayout()
        Me.CANFraupdate.SuspendLayout()
        Me.grpCANTariff.SuspendLayout()
        Me.TabWUS.SuspendLayout()
        CType(Me.dgdWUS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmWUS.SuspendLayout()
        Me.WUSFraupdate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabEUR.SuspendLayout()
        Me.EURFraupdate.SuspendLayout()
        Me.grpEURTariff.SuspendLayout()
        CType(Me.dgdEUR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmEUR.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabHKG.SuspendLayout()
        CType(Me.dgdHKG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmHKG.SuspendLayout()
        Me.HKGFraupdate.SuspendLayout()
        Me.grpHKGTariff.SuspendLayout()
        Me.TabITA.SuspendLayout()
        CType(Me.dgdITA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmITA.SuspendLayout()
        Me.ITAFraupdate.SuspendLayout()
        Me.grpITATariff.SuspendLayout()
        Me.TabSCA.SuspendLayout()
        CType(Me.dgdSCA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmSCA.SuspendLayout()
        Me.SCAFraupdate.SuspendLayout()
        Me.grpSCATariff.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpWUSTariff
        '
        Me.grpWUSTariff.Controls.Add(Me.Label14)
        Me.grpWUSTariff.Controls.Add(Me.Label15)
        Me.grpWUSTariff.Controls.Add(Me.Label16)
        Me.grpWUSTariff.Controls.Add(Me.Label17)
        Me.grpWUSTariff.Controls.Add(Me.Label18)
        Me.grpWUSTariff.Controls.Add(Me.Label19)
        Me.grpWUSTariff.Controls.Add(Me.Label20)
        Me.grpWUSTariff.Controls.Add(Me.TextBox1)
        Me.grpWUSTariff.Controls.Add(Me.TextBox2)
        Me.grpWUSTariff.Controls.Add(Me.TextBox3)
        Me.grpWUSTariff.Controls.Add(Me.TextBox4)
        Me.grpWUSTariff.Controls.Add(Me.TextBox5)
        Me.grpWUSTariff.Controls.Add(Me.TextBox6)
        Me.grpWUSTariff.Controls.Add(Me.TextBox7)
        Me.grpWUSTariff.Location = New System.Drawing.Point(368, 19)
        Me.grpWUSTariff.Name = "grpWUSTariff"
        Me.grpWUSTariff.Size = New System.Drawing.Size(316, 126)
        Me.grpWUSTariff.TabIndex = 6
        Me.grpWUSTariff.TabStop = False
        Me.grpWUSTariff.Text = "Tariff"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(179, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "40RH :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(179, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "40RF :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(179, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "20RF :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "45HC :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "40HC :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 46)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "40GP :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "20GP :"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(221, 72)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(87, 20)
        Me.TextBox1.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(221, 46)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(87, 20)
        Me.TextBox2.TabIndex = 2
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(221, 15)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(87, 20)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(59, 98)
        Me.TextBox4.Name = "TextBox4"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class

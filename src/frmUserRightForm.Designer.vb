<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserRightForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserRightForm))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.dbcDepartment = New System.Windows.Forms.ComboBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.chkDepartment = New System.Windows.Forms.CheckBox
        Me.optUser = New System.Windows.Forms.RadioButton
        Me.optForm = New System.Windows.Forms.RadioButton
        Me.dbcSUser = New System.Windows.Forms.ComboBox
        Me.dgdUserRight = New System.Windows.Forms.DataGridView
        Me.fraUserRightForm = New System.Windows.Forms.GroupBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.fraRights = New System.Windows.Forms.GroupBox
        Me.chkEdit = New System.Windows.Forms.CheckBox
        Me.chkAdd = New System.Windows.Forms.CheckBox
        Me.chkApprove = New System.Windows.Forms.CheckBox
        Me.chkExecute = New System.Windows.Forms.CheckBox
        Me.chkView = New System.Windows.Forms.CheckBox
        Me.chkDelete = New System.Windows.Forms.CheckBox
        Me.dbcFormId = New System.Windows.Forms.ComboBox
        Me.lblForm = New System.Windows.Forms.Label
        Me.dbcUser = New System.Windows.Forms.ComboBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.dbcSFormId = New System.Windows.Forms.ComboBox
        Me.UserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.URAdd = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UREdit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.URDelete = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.URView = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.URExecute = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.URApprove = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserRightFormId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Usr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Discontinued = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip.SuspendLayout()
        CType(Me.dgdUserRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUserRightForm.SuspendLayout()
        Me.fraRights.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuLoad, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(673, 24)
        Me.MenuStrip.TabIndex = 2
        Me.MenuStrip.Text = "MenuStrip"
        '
        'smnuLoad
        '
        Me.smnuLoad.Name = "smnuLoad"
        Me.smnuLoad.Size = New System.Drawing.Size(42, 20)
        Me.smnuLoad.Text = "&Load"
        '
        'smnuAdd
        '
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(48, 20)
        Me.smnuAdd.Text = "&Insert"
        '
        'smnuEdit
        '
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.smnuEdit.Text = "&Edit"
        '
        'smnuDelete
        '
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(50, 20)
        Me.smnuDelete.Text = "&Delete"
        '
        'smnuExit
        '
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "E&xit"
        '
        'dbcDepartment
        '
        Me.dbcDepartment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcDepartment.FormattingEnabled = True
        Me.dbcDepartment.Location = New System.Drawing.Point(117, 27)
        Me.dbcDepartment.Name = "dbcDepartment"
        Me.dbcDepartment.Size = New System.Drawing.Size(544, 22)
        Me.dbcDepartment.TabIndex = 10
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDepartment.Location = New System.Drawing.Point(23, 30)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(68, 13)
        Me.lblDepartment.TabIndex = 9
        Me.lblDepartment.Text = "Department :"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDepartment
        '
        Me.chkDepartment.AutoSize = True
        Me.chkDepartment.Location = New System.Drawing.Point(91, 31)
        Me.chkDepartment.Name = "chkDepartment"
        Me.chkDepartment.Size = New System.Drawing.Size(15, 14)
        Me.chkDepartment.TabIndex = 11
        Me.chkDepartment.UseVisualStyleBackColor = True
        '
        'optUser
        '
        Me.optUser.AutoSize = True
        Me.optUser.Checked = True
        Me.optUser.Location = New System.Drawing.Point(11, 55)
        Me.optUser.Name = "optUser"
        Me.optUser.Size = New System.Drawing.Size(47, 17)
        Me.optUser.TabIndex = 12
        Me.optUser.TabStop = True
        Me.optUser.Text = "User"
        Me.optUser.UseVisualStyleBackColor = True
        '
        'optForm
        '
        Me.optForm.AutoSize = True
        Me.optForm.Location = New System.Drawing.Point(64, 55)
        Me.optForm.Name = "optForm"
        Me.optForm.Size = New System.Drawing.Size(48, 17)
        Me.optForm.TabIndex = 13
        Me.optForm.Text = "Form"
        Me.optForm.UseVisualStyleBackColor = True
        '
        'dbcSUser
        '
        Me.dbcSUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcSUser.FormattingEnabled = True
        Me.dbcSUser.Location = New System.Drawing.Point(117, 53)
        Me.dbcSUser.Name = "dbcSUser"
        Me.dbcSUser.Size = New System.Drawing.Size(544, 22)
        Me.dbcSUser.TabIndex = 14
        '
        'dgdUserRight
        '
        Me.dgdUserRight.AllowUserToAddRows = False
        Me.dgdUserRight.AllowUserToDeleteRows = False
        Me.dgdUserRight.AllowUserToResizeRows = False
        Me.dgdUserRight.BackgroundColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdUserRight.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgdUserRight.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdUserRight.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UserName, Me.FormName, Me.URAdd, Me.UREdit, Me.URDelete, Me.URView, Me.URExecute, Me.URApprove, Me.UserId, Me.UpdateTime, Me.UserRightFormId, Me.Usr, Me.FormId, Me.Discontinued, Me.Editable})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdUserRight.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgdUserRight.Location = New System.Drawing.Point(11, 81)
        Me.dgdUserRight.Name = "dgdUserRight"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdUserRight.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgdUserRight.Size = New System.Drawing.Size(650, 211)
        Me.dgdUserRight.TabIndex = 15
        '
        'fraUserRightForm
        '
        Me.fraUserRightForm.Controls.Add(Me.cmdCancel)
        Me.fraUserRightForm.Controls.Add(Me.cmdOK)
        Me.fraUserRightForm.Controls.Add(Me.fraRights)
        Me.fraUserRightForm.Controls.Add(Me.dbcFormId)
        Me.fraUserRightForm.Controls.Add(Me.lblForm)
        Me.fraUserRightForm.Controls.Add(Me.dbcUser)
        Me.fraUserRightForm.Controls.Add(Me.lblUser)
        Me.fraUserRightForm.Location = New System.Drawing.Point(12, 298)
        Me.fraUserRightForm.Name = "fraUserRightForm"
        Me.fraUserRightForm.Size = New System.Drawing.Size(649, 100)
        Me.fraUserRightForm.TabIndex = 16
        Me.fraUserRightForm.TabStop = False
        Me.fraUserRightForm.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancel.Location = New System.Drawing.Point(549, 62)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 21)
        Me.cmdCancel.TabIndex = 45
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdOK.Location = New System.Drawing.Point(466, 62)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 21)
        Me.cmdOK.TabIndex = 44
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'fraRights
        '
        Me.fraRights.Controls.Add(Me.chkEdit)
        Me.fraRights.Controls.Add(Me.chkAdd)
        Me.fraRights.Controls.Add(Me.chkApprove)
        Me.fraRights.Controls.Add(Me.chkExecute)
        Me.fraRights.Controls.Add(Me.chkView)
        Me.fraRights.Controls.Add(Me.chkDelete)
        Me.fraRights.Location = New System.Drawing.Point(196, 9)
        Me.fraRights.Name = "fraRights"
        Me.fraRights.Size = New System.Drawing.Size(447, 47)
        Me.fraRights.TabIndex = 15
        Me.fraRights.TabStop = False
        Me.fraRights.Text = "Permission :"
        '
        'chkEdit
        '
        Me.chkEdit.AutoSize = True
        Me.chkEdit.Location = New System.Drawing.Point(95, 18)
        Me.chkEdit.Name = "chkEdit"
        Me.chkEdit.Size = New System.Drawing.Size(44, 17)
        Me.chkEdit.TabIndex = 19
        Me.chkEdit.Text = "Edit"
        Me.chkEdit.UseVisualStyleBackColor = True
        '
        'chkAdd
        '
        Me.chkAdd.AutoSize = True
        Me.chkAdd.Location = New System.Drawing.Point(19, 18)
        Me.chkAdd.Name = "chkAdd"
        Me.chkAdd.Size = New System.Drawing.Size(52, 17)
        Me.chkAdd.TabIndex = 18
        Me.chkAdd.Text = "Insert"
        Me.chkAdd.UseVisualStyleBackColor = True
        '
        'chkApprove
        '
        Me.chkApprove.AutoSize = True
        Me.chkApprove.Location = New System.Drawing.Point(385, 18)
        Me.chkApprove.Name = "chkApprove"
        Me.chkApprove.Size = New System.Drawing.Size(66, 17)
        Me.chkApprove.TabIndex = 17
        Me.chkApprove.Text = "Approve"
        Me.chkApprove.UseVisualStyleBackColor = True
        '
        'chkExecute
        '
        Me.chkExecute.AutoSize = True
        Me.chkExecute.Location = New System.Drawing.Point(304, 18)
        Me.chkExecute.Name = "chkExecute"
        Me.chkExecute.Size = New System.Drawing.Size(65, 17)
        Me.chkExecute.TabIndex = 16
        Me.chkExecute.Text = "Execute"
        Me.chkExecute.UseVisualStyleBackColor = True
        '
        'chkView
        '
        Me.chkView.AutoSize = True
        Me.chkView.Location = New System.Drawing.Point(235, 18)
        Me.chkView.Name = "chkView"
        Me.chkView.Size = New System.Drawing.Size(49, 17)
        Me.chkView.TabIndex = 15
        Me.chkView.Text = "View"
        Me.chkView.UseVisualStyleBackColor = True
        '
        'chkDelete
        '
        Me.chkDelete.AutoSize = True
        Me.chkDelete.Location = New System.Drawing.Point(169, 18)
        Me.chkDelete.Name = "chkDelete"
        Me.chkDelete.Size = New System.Drawing.Size(57, 17)
        Me.chkDelete.TabIndex = 14
        Me.chkDelete.Text = "Delete"
        Me.chkDelete.UseVisualStyleBackColor = True
        '
        'dbcFormId
        '
        Me.dbcFormId.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcFormId.FormattingEnabled = True
        Me.dbcFormId.Location = New System.Drawing.Point(55, 65)
        Me.dbcFormId.Name = "dbcFormId"
        Me.dbcFormId.Size = New System.Drawing.Size(326, 22)
        Me.dbcFormId.TabIndex = 14
        '
        'lblForm
        '
        Me.lblForm.AutoSize = True
        Me.lblForm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblForm.Location = New System.Drawing.Point(17, 68)
        Me.lblForm.Name = "lblForm"
        Me.lblForm.Size = New System.Drawing.Size(36, 13)
        Me.lblForm.TabIndex = 13
        Me.lblForm.Text = "Form :"
        Me.lblForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dbcUser
        '
        Me.dbcUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcUser.FormattingEnabled = True
        Me.dbcUser.Location = New System.Drawing.Point(55, 19)
        Me.dbcUser.Name = "dbcUser"
        Me.dbcUser.Size = New System.Drawing.Size(135, 22)
        Me.dbcUser.TabIndex = 12
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUser.Location = New System.Drawing.Point(18, 22)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(35, 13)
        Me.lblUser.TabIndex = 11
        Me.lblUser.Text = "User :"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dbcSFormId
        '
        Me.dbcSFormId.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcSFormId.FormattingEnabled = True
        Me.dbcSFormId.Location = New System.Drawing.Point(117, 53)
        Me.dbcSFormId.Name = "dbcSFormId"
        Me.dbcSFormId.Size = New System.Drawing.Size(544, 22)
        Me.dbcSFormId.TabIndex = 17
        '
        'UserName
        '
        Me.UserName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserName.DataPropertyName = "UserName"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Blue
        Me.UserName.DefaultCellStyle = DataGridViewCellStyle10
        Me.UserName.HeaderText = "User Name"
        Me.UserName.Name = "UserName"
        Me.UserName.Width = 94
        '
        'FormName
        '
        Me.FormName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FormName.DataPropertyName = "FormName"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Blue
        Me.FormName.DefaultCellStyle = DataGridViewCellStyle11
        Me.FormName.HeaderText = "Form"
        Me.FormName.Name = "FormName"
        Me.FormName.Width = 59
        '
        'URAdd
        '
        Me.URAdd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.URAdd.DataPropertyName = "URAdd"
        Me.URAdd.HeaderText = "Insert"
        Me.URAdd.Name = "URAdd"
        Me.URAdd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.URAdd.Width = 45
        '
        'UREdit
        '
        Me.UREdit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UREdit.DataPropertyName = "UREdit"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Font = New System.Drawing.Font("VNI-Helve", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle12.NullValue = False
        Me.UREdit.DefaultCellStyle = DataGridViewCellStyle12
        Me.UREdit.HeaderText = "Edit"
        Me.UREdit.Name = "UREdit"
        Me.UREdit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UREdit.Width = 35
        '
        'URDelete
        '
        Me.URDelete.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.URDelete.DataPropertyName = "URDelete"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Font = New System.Drawing.Font("VNI-Helve", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle13.NullValue = False
        Me.URDelete.DefaultCellStyle = DataGridViewCellStyle13
        Me.URDelete.HeaderText = "Delete"
        Me.URDelete.Name = "URDelete"
        Me.URDelete.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.URDelete.Width = 50
        '
        'URView
        '
        Me.URView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.URView.DataPropertyName = "URView"
        Me.URView.HeaderText = "View"
        Me.URView.Name = "URView"
        Me.URView.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.URView.Width = 40
        '
        'URExecute
        '
        Me.URExecute.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.URExecute.DataPropertyName = "URExecute"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle14.NullValue = False
        Me.URExecute.DefaultCellStyle = DataGridViewCellStyle14
        Me.URExecute.HeaderText = "Execute"
        Me.URExecute.Name = "URExecute"
        Me.URExecute.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.URExecute.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.URExecute.Width = 78
        '
        'URApprove
        '
        Me.URApprove.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.URApprove.DataPropertyName = "URApprove"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Font = New System.Drawing.Font("VNI-Helve", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle15.NullValue = False
        Me.URApprove.DefaultCellStyle = DataGridViewCellStyle15
        Me.URApprove.HeaderText = "Approve"
        Me.URApprove.Name = "URApprove"
        Me.URApprove.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.URApprove.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.URApprove.Width = 79
        '
        'UserId
        '
        Me.UserId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserId.DataPropertyName = "UserId"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Blue
        Me.UserId.DefaultCellStyle = DataGridViewCellStyle16
        Me.UserId.HeaderText = "User Update"
        Me.UserId.Name = "UserId"
        Me.UserId.Width = 95
        '
        'UpdateTime
        '
        Me.UpdateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Blue
        Me.UpdateTime.DefaultCellStyle = DataGridViewCellStyle17
        Me.UpdateTime.HeaderText = "Date Update"
        Me.UpdateTime.Name = "UpdateTime"
        Me.UpdateTime.Width = 96
        '
        'UserRightFormId
        '
        Me.UserRightFormId.DataPropertyName = "UserRightFormId"
        Me.UserRightFormId.HeaderText = "UserRightFormId"
        Me.UserRightFormId.Name = "UserRightFormId"
        '
        'Usr
        '
        Me.Usr.DataPropertyName = "Usr"
        Me.Usr.HeaderText = "Usr"
        Me.Usr.Name = "Usr"
        '
        'FormId
        '
        Me.FormId.DataPropertyName = "FormId"
        Me.FormId.HeaderText = "FormId"
        Me.FormId.Name = "FormId"
        '
        'Discontinued
        '
        Me.Discontinued.DataPropertyName = "Discontinued"
        Me.Discontinued.HeaderText = "Discontinued"
        Me.Discontinued.Name = "Discontinued"
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        '
        'frmUserRightForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 406)
        Me.Controls.Add(Me.dbcSFormId)
        Me.Controls.Add(Me.fraUserRightForm)
        Me.Controls.Add(Me.dgdUserRight)
        Me.Controls.Add(Me.dbcSUser)
        Me.Controls.Add(Me.optForm)
        Me.Controls.Add(Me.optUser)
        Me.Controls.Add(Me.chkDepartment)
        Me.Controls.Add(Me.dbcDepartment)
        Me.Controls.Add(Me.lblDepartment)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUserRightForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cấp quyền màn hình"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.dgdUserRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUserRightForm.ResumeLayout(False)
        Me.fraUserRightForm.PerformLayout()
        Me.fraRights.ResumeLayout(False)
        Me.fraRights.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dbcDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents chkDepartment As System.Windows.Forms.CheckBox
    Friend WithEvents optUser As System.Windows.Forms.RadioButton
    Friend WithEvents optForm As System.Windows.Forms.RadioButton
    Friend WithEvents dbcSUser As System.Windows.Forms.ComboBox
    Friend WithEvents dgdUserRight As System.Windows.Forms.DataGridView
    Friend WithEvents fraUserRightForm As System.Windows.Forms.GroupBox
    Friend WithEvents dbcFormId As System.Windows.Forms.ComboBox
    Friend WithEvents lblForm As System.Windows.Forms.Label
    Friend WithEvents dbcUser As System.Windows.Forms.ComboBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents fraRights As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents chkApprove As System.Windows.Forms.CheckBox
    Friend WithEvents chkExecute As System.Windows.Forms.CheckBox
    Friend WithEvents chkView As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelete As System.Windows.Forms.CheckBox
    Friend WithEvents dbcSFormId As System.Windows.Forms.ComboBox
    Friend WithEvents chkAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdit As System.Windows.Forms.CheckBox
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents URAdd As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UREdit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents URDelete As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents URView As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents URExecute As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents URApprove As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserRightFormId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discontinued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class

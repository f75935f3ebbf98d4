<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputBillNumber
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputBillNumber))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtBillNumber = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetBLNoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdReset = New System.Windows.Forms.Button
        Me.palBillHouse = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNumberBillHouse = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rdoStandard = New System.Windows.Forms.RadioButton
        Me.rdoOther = New System.Windows.Forms.RadioButton
        Me.ctxGetBLNo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetBLNoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cboBookingNo = New System.Windows.Forms.ComboBox
        Me.lblbooking = New System.Windows.Forms.Label
        Me.dgdBillNumber = New System.Windows.Forms.DataGridView
        Me.bl_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bl_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.housebill = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Creativeuser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreativeDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Userid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateUpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ctxGetBLNo.SuspendLayout()
        CType(Me.dgdBillNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(6, 383)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MBL (Carrier) :"
        '
        'cmdOK
        '
        Me.cmdOK.ForeColor = System.Drawing.Color.Maroon
        Me.cmdOK.Location = New System.Drawing.Point(519, 441)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancel.Location = New System.Drawing.Point(600, 441)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'txtBillNumber
        '
        Me.txtBillNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillNumber.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtBillNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNumber.Location = New System.Drawing.Point(81, 380)
        Me.txtBillNumber.Name = "txtBillNumber"
        Me.txtBillNumber.Size = New System.Drawing.Size(133, 24)
        Me.txtBillNumber.TabIndex = 16
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetBLNoToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(137, 26)
        '
        'GetBLNoToolStripMenuItem1
        '
        Me.GetBLNoToolStripMenuItem1.Name = "GetBLNoToolStripMenuItem1"
        Me.GetBLNoToolStripMenuItem1.Size = New System.Drawing.Size(136, 22)
        Me.GetBLNoToolStripMenuItem1.Text = "Get B/L No"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(14, 460)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Total :"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTotal.Location = New System.Drawing.Point(57, 460)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(0, 13)
        Me.lblTotal.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(113, 460)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Bills"
        '
        'cmdReset
        '
        Me.cmdReset.ForeColor = System.Drawing.Color.Maroon
        Me.cmdReset.Location = New System.Drawing.Point(153, 432)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(61, 23)
        Me.cmdReset.TabIndex = 21
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'palBillHouse
        '
        Me.palBillHouse.AutoScroll = True
        Me.palBillHouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.palBillHouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.palBillHouse.Location = New System.Drawing.Point(242, 331)
        Me.palBillHouse.Name = "palBillHouse"
        Me.palBillHouse.Size = New System.Drawing.Size(433, 100)
        Me.palBillHouse.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(240, 314)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "House Bill :"
        '
        'txtNumberBillHouse
        '
        Me.txtNumberBillHouse.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumberBillHouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberBillHouse.Location = New System.Drawing.Point(122, 406)
        Me.txtNumberBillHouse.Name = "txtNumberBillHouse"
        Me.txtNumberBillHouse.Size = New System.Drawing.Size(92, 24)
        Me.txtNumberBillHouse.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(18, 409)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Number House Bill :"
        '
        'rdoStandard
        '
        Me.rdoStandard.AutoSize = True
        Me.rdoStandard.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdoStandard.Location = New System.Drawing.Point(9, 325)
        Me.rdoStandard.Name = "rdoStandard"
        Me.rdoStandard.Size = New System.Drawing.Size(68, 17)
        Me.rdoStandard.TabIndex = 24
        Me.rdoStandard.Text = "Standard"
        Me.rdoStandard.UseVisualStyleBackColor = True
        '
        'rdoOther
        '
        Me.rdoOther.AutoSize = True
        Me.rdoOther.Checked = True
        Me.rdoOther.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdoOther.Location = New System.Drawing.Point(98, 325)
        Me.rdoOther.Name = "rdoOther"
        Me.rdoOther.Size = New System.Drawing.Size(51, 17)
        Me.rdoOther.TabIndex = 24
        Me.rdoOther.TabStop = True
        Me.rdoOther.Text = "Other"
        Me.rdoOther.UseVisualStyleBackColor = True
        '
        'ctxGetBLNo
        '
        Me.ctxGetBLNo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetBLNoToolStripMenuItem})
        Me.ctxGetBLNo.Name = "ctxGetBLNo"
        Me.ctxGetBLNo.Size = New System.Drawing.Size(137, 26)
        '
        'GetBLNoToolStripMenuItem
        '
        Me.GetBLNoToolStripMenuItem.Name = "GetBLNoToolStripMenuItem"
        Me.GetBLNoToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.GetBLNoToolStripMenuItem.Text = "Get B/L No"
        '
        'cboBookingNo
        '
        Me.cboBookingNo.DropDownWidth = 300
        Me.cboBookingNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBookingNo.ForeColor = System.Drawing.Color.Chocolate
        Me.cboBookingNo.FormattingEnabled = True
        Me.cboBookingNo.Location = New System.Drawing.Point(81, 350)
        Me.cboBookingNo.Name = "cboBookingNo"
        Me.cboBookingNo.Size = New System.Drawing.Size(133, 24)
        Me.cboBookingNo.TabIndex = 318
        '
        'lblbooking
        '
        Me.lblbooking.AutoSize = True
        Me.lblbooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbooking.ForeColor = System.Drawing.Color.Maroon
        Me.lblbooking.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblbooking.Location = New System.Drawing.Point(7, 354)
        Me.lblbooking.Name = "lblbooking"
        Me.lblbooking.Size = New System.Drawing.Size(73, 13)
        Me.lblbooking.TabIndex = 319
        Me.lblbooking.Text = "B.K/S.O No. :"
        Me.lblbooking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgdBillNumber
        '
        Me.dgdBillNumber.AllowUserToAddRows = False
        Me.dgdBillNumber.AllowUserToDeleteRows = False
        Me.dgdBillNumber.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        Me.dgdBillNumber.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdBillNumber.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdBillNumber.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgdBillNumber.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdBillNumber.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bl_id, Me.bl_no, Me.housebill, Me.Creativeuser, Me.CreativeDate, Me.Userid, Me.DateUpdate})
        Me.dgdBillNumber.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdBillNumber.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgdBillNumber.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgdBillNumber.Location = New System.Drawing.Point(9, 12)
        Me.dgdBillNumber.Name = "dgdBillNumber"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgdBillNumber.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgdBillNumber.Size = New System.Drawing.Size(666, 299)
        Me.dgdBillNumber.TabIndex = 320
        '
        'bl_id
        '
        Me.bl_id.DataPropertyName = "bl_id"
        Me.bl_id.HeaderText = "Bl_id"
        Me.bl_id.Name = "bl_id"
        Me.bl_id.Visible = False
        '
        'bl_no
        '
        Me.bl_no.DataPropertyName = "bl_no"
        Me.bl_no.HeaderText = "MBL (Carrier)"
        Me.bl_no.Name = "bl_no"
        '
        'housebill
        '
        Me.housebill.DataPropertyName = "housebill"
        Me.housebill.HeaderText = "House (FWD)"
        Me.housebill.Name = "housebill"
        '
        'Creativeuser
        '
        Me.Creativeuser.DataPropertyName = "Creativeuser"
        Me.Creativeuser.HeaderText = "Creative User"
        Me.Creativeuser.Name = "Creativeuser"
        '
        'CreativeDate
        '
        Me.CreativeDate.DataPropertyName = "CreativeDate"
        Me.CreativeDate.HeaderText = "Creative Date"
        Me.CreativeDate.Name = "CreativeDate"
        '
        'Userid
        '
        Me.Userid.DataPropertyName = "Userid"
        Me.Userid.HeaderText = "User ID"
        Me.Userid.Name = "Userid"
        '
        'DateUpdate
        '
        Me.DateUpdate.DataPropertyName = "DateUpdate"
        Me.DateUpdate.HeaderText = "Date Update"
        Me.DateUpdate.Name = "DateUpdate"
        '
        'frmInputBillNumber
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(687, 483)
        Me.Controls.Add(Me.dgdBillNumber)
        Me.Controls.Add(Me.cboBookingNo)
        Me.Controls.Add(Me.lblbooking)
        Me.Controls.Add(Me.rdoOther)
        Me.Controls.Add(Me.rdoStandard)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.palBillHouse)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNumberBillHouse)
        Me.Controls.Add(Me.txtBillNumber)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputBillNumber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Input Bill Number"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ctxGetBLNo.ResumeLayout(False)
        CType(Me.dgdBillNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtBillNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents palBillHouse As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumberBillHouse As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rdoStandard As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents ctxGetBLNo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetBLNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetBLNoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboBookingNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblbooking As System.Windows.Forms.Label
    Friend WithEvents dgdBillNumber As System.Windows.Forms.DataGridView
    Friend WithEvents bl_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bl_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents housebill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Creativeuser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreativeDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Userid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

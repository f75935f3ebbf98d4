Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ADODB
Imports SMS.ClassSecurity
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Xml.XPath
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Math
Imports DALNOREL.ToStringWorking
Imports DALNOREL.BLHTML
Partial Public Class frmLogistics
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label92.Location = New System.Drawing.Point(69, 113)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(34, 13)
        Me.Label92.TabIndex = 86
        Me.Label92.Text = "Kiện :"
        Me.Label92.Visible = False
        Me.txtTongKhoi.Location = New System.Drawing.Point(106, 146)
        Me.txtTongKhoi.Name = "txtTongKhoi"
        Me.txtTongKhoi.Size = New System.Drawing.Size(113, 20)
        Me.txtTongKhoi.TabIndex = 85
        Me.txtTongKhoi.Visible = False
        Me.txtTongKg.Location = New System.Drawing.Point(106, 127)
        Me.txtTongKg.Name = "txtTongKg"
        Me.txtTongKg.Size = New System.Drawing.Size(113, 20)
        Me.txtTongKg.TabIndex = 84
        Me.txtTongKg.Visible = False
        Me.txtTongKien.Location = New System.Drawing.Point(106, 108)
        Me.txtTongKien.Name = "txtTongKien"
        Me.txtTongKien.Size = New System.Drawing.Size(113, 20)
        Me.txtTongKien.TabIndex = 83
        Me.txtTongKien.Visible = False
        Me.Button14.Location = New System.Drawing.Point(9, 81)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 75
        Me.Button14.Text = "JOB"
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.Visible = False
        Me.Button13.Location = New System.Drawing.Point(87, 12)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 74
        Me.Button13.Text = "Search..."
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button8.Location = New System.Drawing.Point(6, 12)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Refresh"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'dgdHBL
        '
        Me.dgdHBL.AllowUserToAddRows = False
        Me.dgdHBL.AllowUserToDeleteRows = False
        Me.dgdHBL.AllowUserToResizeRows = False
        Me.dgdHBL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdHBL.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHBL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgdHBL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdHBL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BLOB_ID, Me.Order, Me.REF, Me.BKNo, Me.MBLCarrier, Me.MBLMAWB, Me.HBLHAWB, Me.Shipper, Me.Consignee, Me.Notify, Me.NoDebit, Me.NoCredit, Me.continued, Me.editable, Me.Approve, Me.UserUpdate, Me.DateUpdate})
        Me.dgdHBL.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgdHBL.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgdHBL.Location = New System.Drawing.Point(225, 8)
        Me.dgdHBL.Name = "dgdHBL"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgdHBL.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgdHBL.ShowCellErrors = False
        Me.dgdHBL.ShowEditingIcon = False
        Me.dgdHBL.ShowRowErrors = False
        Me.dgdHBL.Size = New System.Drawing.Size(834, 156)
        Me.dgdHBL.TabIndex = 2
        '
        'BLOB_ID
        '
        Me.BLOB_ID.DataPropertyName = "BLOB_ID"
        Me.BLOB_ID.HeaderText = "BLOB_ID"
        Me.BLOB_ID.Name = "BLOB_ID"
        Me.BLOB_ID.Visible = False
        '
        'Order
        '
        Me.Order.DataPropertyName = "order"
        Me.Order.HeaderText = "Order"
        Me.Order.Name = "Order"
        '
        'REF
        '
        Me.REF.DataPropertyName = "REF"
        Me.REF.HeaderText = "REF"
        Me.REF.Name = "REF"
        '
        'BKNo
        '
        Me.BKNo.DataPropertyName = "BKNo"
        Me.BKNo.HeaderText = "BKNo"
        Me.BKNo.Name = "BKNo"
        '
        'MBLCarrier
        '
        Me.MBLCarrier.DataPropertyName = "MBLCarrier"
        Me.MBLCarrier.HeaderText = "MBLCarrier"
        Me.MBLCarrier.Name = "MBLCarrier"
        '
        'MBLMAWB
        '
        Me.MBLMAWB.DataPropertyName = "MBLMAWB"
        Me.MBLMAWB.HeaderText = "MBLMAWB"
        Me.MBLMAWB.Name = "MBLMAWB"
        '
        'HBLHAWB
        '
        Me.HBLHAWB.DataPropertyName = "HBLHAWB"
        Me.HBLHAWB.HeaderText = "HBLHAWB"
        Me.HBLHAWB.Name = "HBLHAWB"
        '
        'Shipper
        '
        Me.Shipper.DataPropertyName = "Shipper"
        Me.Shipper.HeaderText = "Người gửi"
        Me.Shipper.Name = "Shipper"
        '
        'Consignee
        '
        Me.Consignee.DataPropertyName = "Consignee"
        Me.Consignee.HeaderText = "Người nhận"
        Me.Consignee.Name = "Consignee"
        '
        'Notify
        '
        Me.Notify.DataPropertyName = "Notify"
        Me.Notify.HeaderText = "Người được thông báo"
        Me.Notify.Name = "Notify"
        '
        'NoDebit
        '
        Me.NoDebit.DataPropertyName = "nodebit"
        Me.NoDebit.HeaderText = "No. Debit"
        Me.NoDebit.Name = "NoDebit"
        '
        'NoCredit
        '
        Me.NoCredit.DataPropertyName = "nocredit"
        Me.NoCredit.HeaderText = "No. Credit"
        Me.NoCredit.Name = "NoCredit"
        '
        'continued
        '
        Me.continued.DataPropertyName = "Continued"
        Me.continued.HeaderText = "Continued"
        Me.continued.Name = "continued"
        Me.continued.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.continued.Visible = False
        '
        'editable
        '
        Me.editable.DataPropertyName = "Editable"
        Me.editable.HeaderText = "Editable"
        Me.editable.Name = "editable"
        Me.editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.editable.Visible = False
        '
        'Approve
        '
        Me.Approve.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.ToolTipText = "Allow Permisson"
        Me.Approve.Width = 60
        '
        'UserUpdate
        '
        Me.UserUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UserUpdate.DataPropertyName = "UserUpdate"
        Me.UserUpdate.HeaderText = "User Update"
        Me.UserUpdate.Name = "UserUpdate"
        Me.UserUpdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UserUpdate.ToolTipText = "User Update"
        Me.UserUpdate.Width = 76
        '
        'DateUpdate
        '
        Me.DateUpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DateUpdate.DataPropertyName = "Dateupdate"
        Me.DateUpdate.HeaderText = "Date Update"
        Me.DateUpdate.Name = "DateUpdate"
        Me.DateUpdate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DateUpdate.ToolTipText = "Update Time"
        Me.DateUpdate.Width = 77
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(104, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "View MBL/MAWB >"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ref :"
        '
        'cboMBLCarrier
        '
        Me.cboMBLCarrier.FormattingEnabled = True
        Me.cboMBLCarrier.Location = New System.Drawing.Point(9, 54)
        Me.cboMBLCarrier.Name = "cboMBLCarrier"
        Me.cboMBLCarrier.Size = New System.Drawing.Size(210, 21)
        Me.cboMBLCarrier.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.Containers)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(11, 214)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1075, 405)
        Me.TabControl1.TabIndex = 350
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.cboops)
        Me.TabPage1.Controls.Add(Me.cbopolCode)
        Me.TabPage1.Controls.Add(Me.cbopodcode)
        Me.TabPage1.Controls.Add(Me.cboitemALVARA)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.txteta)
        Me.TabPage1.Controls.Add(Me.txtetd)
        Me.TabPage1.Controls.Add(Me.Label212)
        Me.TabPage1.Controls.Add(Me.txttkhq)
        Me.TabPage1.Controls.Add(Me.Label127)
        Me.TabPage1.Controls.Add(Me.txtPaidReceived)
        Me.TabPage1.Controls.Add(Me.Label126)
        Me.TabPage1.Controls.Add(Me.txtRemarks)
        Me.TabPage1.Controls.Add(Me.Button17)
        Me.TabPage1.Controls.Add(Me.txtDest)
        Me.TabPage1.Controls.Add(Me.txtPOR)
        Me.TabPage1.Controls.Add(Me.txtDel)
        Me.TabPage1.Controls.Add(Me.txtPOD)
        Me.TabPage1.Controls.Add(Me.txtPOL)
        Me.TabPage1.Controls.Add(Me.txtBKNo)
        Me.TabPage1.Controls.Add(Me.Label93)
        Me.TabPage1.Controls.Add(Me.txtMBLCarrier)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.chkClose)
        Me.TabPage1.Controls.Add(Me.Label87)
        Me.TabPage1.Controls.Add(Me.txtSentHPG)
        Me.TabPage1.Controls.Add(Me.Label88)
        Me.TabPage1.Controls.Add(Me.cboShipper)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.txtManifest)
        Me.TabPage1.Controls.Add(Me.txtNotify)
        Me.TabPage1.Controls.Add(Me.cboNotify)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.TabPage1.Controls.Add(Me.cboConsignee)
        Me.TabPage1.Controls.Add(Me.txtShipperRef)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.txtOnboardDate)
        Me.TabPage1.Controls.Add(Me.lblNotify)
        Me.TabPage1.Controls.Add(Me.Label80)
        Me.TabPage1.Controls.Add(Me.lblConsignee)
        Me.TabPage1.Controls.Add(Me.txtCC)
        Me.TabPage1.Controls.Add(Me.lblShipper)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.txtShipper)
        Me.TabPage1.Controls.Add(Me.txtPP)
        Me.TabPage1.Controls.Add(Me.txtConsignee)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.txtNumberOfOriginal)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.txtPlaceAndDate)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.txtFreightPayableAt)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.txtFreightAmount)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cboSale)
        Me.TabPage1.Controls.Add(Me.txtBL_Type)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.cboagency)
        Me.TabPage1.Controls.Add(Me.txtAgencyName)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.cboCarrier)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.cboCY)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.dtpETA)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.dtpETD)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtVoyage)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtVessel)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtCYCFS)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtRef)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1067, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label74.Location = New System.Drawing.Point(382, 344)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(35, 13)
        Me.Label74.TabIndex = 369
        Me.Label74.Text = "OPS :"
        '
        'cboops
        '
        Me.cboops.FormattingEnabled = True
        Me.cboops.Location = New System.Drawing.Point(428, 340)
        Me.cboops.Name = "cboops"
        Me.cboops.Size = New System.Drawing.Size(145, 21)
        Me.cboops.TabIndex = 368
        '
        'cbopolCode
        '
        Me.cbopolCode.FormattingEnabled = True
        Me.cbopolCode.Location = New System.Drawing.Point(84, 86)
        Me.cbopolCode.Name = "cbopolCode"
        Me.cbopolCode.Size = New System.Drawing.Size(70, 21)
        Me.cbopolCode.TabIndex = 367
        '
        'cbopodcode
        '
        Me.cbopodcode.FormattingEnabled = True
        Me.cbopodcode.Location = New System.Drawing.Point(84, 112)
        Me.cbopodcode.Name = "cbopodcode"
        Me.cbopodcode.Size = New System.Drawing.Size(70, 21)
        Me.cbopodcode.TabIndex = 366
        '
        'cboitemALVARA
        '
        Me.cboitemALVARA.FormattingEnabled = True
        Me.cboitemALVARA.Items.AddRange(New Object() {"CO-LOADirect customer", "内订舱出口", "内订舱进口", "内订舱进口,拖车，报关", "垫付堆存费", "外订舱出口", "外订舱进口", "报关，拖车", "拖车，报关", "空运", "进口分拨"})
        Me.cboitemALVARA.Location = New System.Drawing.Point(85, 336)
        Me.cboitemALVARA.Name = "cboitemALVARA"
        Me.cboitemALVARA.Size = New System.Drawing.Size(241, 21)
        Me.cboitemALVARA.TabIndex = 365
        Me.cboitemALVARA.Text = "CO-LOADirect customer"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label72.Location = New System.Drawing.Point(13, 341)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(38, 13)
        Me.Label72.TabIndex = 364
        Me.Label72.Text = "Items :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label31.Location = New System.Drawing.Point(40, 313)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 13)
        Me.Label31.TabIndex = 363
        Me.Label31.Text = "Dated :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label18.Location = New System.Drawing.Point(349, 218)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 13)
        Me.Label18.TabIndex = 362
        Me.Label18.Text = "Kind of goods :"
        '
        'txteta
        '
        Me.txteta.Location = New System.Drawing.Point(379, 137)
        Me.txteta.Name = "txteta"
        Me.txteta.Size = New System.Drawing.Size(90, 20)
        Me.txteta.TabIndex = 301
        '
        'txtetd
        '
        Me.txtetd.Location = New System.Drawing.Point(379, 110)
        Me.txtetd.Name = "txtetd"
        Me.txtetd.Size = New System.Drawing.Size(89, 20)
        Me.txtetd.TabIndex = 300
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label212.Location = New System.Drawing.Point(4, 280)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(78, 26)
        Me.Label212.TabIndex = 299
        Me.Label212.Text = "Customs " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "clearance no. :"
        '
        'txttkhq
        '
        Me.txttkhq.BackColor = System.Drawing.Color.Azure
        Me.txttkhq.Location = New System.Drawing.Point(85, 285)
        Me.txttkhq.Name = "txttkhq"
        Me.txttkhq.Size = New System.Drawing.Size(241, 20)
        Me.txttkhq.TabIndex = 298
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label127.Location = New System.Drawing.Point(924, 302)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(59, 13)
        Me.Label127.TabIndex = 296
        Me.Label127.Text = "Paid/Rec :"
        Me.Label127.Visible = False
        '
        'txtPaidReceived
        '
        Me.txtPaidReceived.Location = New System.Drawing.Point(430, 214)
        Me.txtPaidReceived.Name = "txtPaidReceived"
        Me.txtPaidReceived.Size = New System.Drawing.Size(143, 20)
        Me.txtPaidReceived.TabIndex = 295
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label126.Location = New System.Drawing.Point(6, 222)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(55, 13)
        Me.Label126.TabIndex = 294
        Me.Label126.Text = "Remarks :"
        Me.Label126.Visible = False
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(85, 217)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(242, 36)
        Me.txtRemarks.TabIndex = 293
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(1052, 327)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(33, 23)
        Me.Button17.TabIndex = 361
        Me.Button17.Text = "get..."
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.Visible = False
        '
        'txtDest
        '
        Me.txtDest.FormattingEnabled = True
        Me.txtDest.Location = New System.Drawing.Point(84, 137)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(243, 21)
        Me.txtDest.TabIndex = 14
        '
        'txtPOR
        '
        Me.txtPOR.FormattingEnabled = True
        Me.txtPOR.Location = New System.Drawing.Point(1006, 172)
        Me.txtPOR.Name = "txtPOR"
        Me.txtPOR.Size = New System.Drawing.Size(142, 21)
        Me.txtPOR.TabIndex = 12
        Me.txtPOR.Visible = False
        '
        'txtDel
        '
        Me.txtDel.FormattingEnabled = True
        Me.txtDel.Location = New System.Drawing.Point(953, 267)
        Me.txtDel.Name = "txtDel"
        Me.txtDel.Size = New System.Drawing.Size(209, 21)
        Me.txtDel.TabIndex = 13
        Me.txtDel.Visible = False
        '
        'txtPOD
        '
        Me.txtPOD.FormattingEnabled = True
        Me.txtPOD.Location = New System.Drawing.Point(160, 112)
        Me.txtPOD.Name = "txtPOD"
        Me.txtPOD.Size = New System.Drawing.Size(167, 21)
        Me.txtPOD.TabIndex = 11
        '
        'txtPOL
        '
        Me.txtPOL.FormattingEnabled = True
        Me.txtPOL.Location = New System.Drawing.Point(160, 86)
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.Size = New System.Drawing.Size(167, 21)
        Me.txtPOL.TabIndex = 10
        '
        'txtBKNo
        '
        Me.txtBKNo.Location = New System.Drawing.Point(935, 275)
        Me.txtBKNo.Name = "txtBKNo"
        Me.txtBKNo.Size = New System.Drawing.Size(101, 20)
        Me.txtBKNo.TabIndex = 358
        Me.txtBKNo.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label93.Location = New System.Drawing.Point(10, 262)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(74, 13)
        Me.Label93.TabIndex = 292
        Me.Label93.Text = "MBL (Carrier) :"
        '
        'txtMBLCarrier
        '
        Me.txtMBLCarrier.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.txtMBLCarrier.Location = New System.Drawing.Point(84, 259)
        Me.txtMBLCarrier.Name = "txtMBLCarrier"
        Me.txtMBLCarrier.Size = New System.Drawing.Size(241, 20)
        Me.txtMBLCarrier.TabIndex = 291
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label55.Location = New System.Drawing.Point(988, 299)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 13)
        Me.Label55.TabIndex = 359
        Me.Label55.Text = "BKNo. :"
        Me.Label55.Visible = False
        '
        'chkClose
        '
        Me.chkClose.AutoSize = True
        Me.chkClose.Location = New System.Drawing.Point(391, 66)
        Me.chkClose.Name = "chkClose"
        Me.chkClose.Size = New System.Drawing.Size(52, 17)
        Me.chkClose.TabIndex = 286
        Me.chkClose.Text = "Close"
        Me.chkClose.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label87.Location = New System.Drawing.Point(899, 294)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(61, 13)
        Me.Label87.TabIndex = 290
        Me.Label87.Text = "Sent HPG :"
        Me.Label87.Visible = False
        '
        'txtSentHPG
        '
        Me.txtSentHPG.Location = New System.Drawing.Point(85, 310)
        Me.txtSentHPG.Name = "txtSentHPG"
        Me.txtSentHPG.Size = New System.Drawing.Size(241, 20)
        Me.txtSentHPG.TabIndex = 289
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label88.Location = New System.Drawing.Point(1003, 259)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(53, 13)
        Me.Label88.TabIndex = 288
        Me.Label88.Text = "Manifest :"
        Me.Label88.Visible = False
        '
        'cboShipper
        '
        Me.cboShipper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboShipper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShipper.FormattingEnabled = True
        Me.cboShipper.Location = New System.Drawing.Point(611, 17)
        Me.cboShipper.Name = "cboShipper"
        Me.cboShipper.Size = New System.Drawing.Size(252, 24)
        Me.cboShipper.TabIndex = 237
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(589, 47)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(16, 23)
        Me.Button4.TabIndex = 238
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtManifest
        '
        Me.txtManifest.Location = New System.Drawing.Point(973, 268)
        Me.txtManifest.Name = "txtManifest"
        Me.txtManifest.Size = New System.Drawing.Size(119, 20)
        Me.txtManifest.TabIndex = 287
        Me.txtManifest.Visible = False
        '
        'txtNotify
        '
        Me.txtNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotify.BackColor = System.Drawing.Color.White
        Me.txtNotify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotify.ForeColor = System.Drawing.Color.Blue
        Me.txtNotify.Location = New System.Drawing.Point(611, 286)
        Me.txtNotify.Multiline = True
        Me.txtNotify.Name = "txtNotify"
        Me.txtNotify.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotify.Size = New System.Drawing.Size(252, 71)
        Me.txtNotify.TabIndex = 248
        '
        'cboNotify
        '
        Me.cboNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNotify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNotify.FormattingEnabled = True
        Me.cboNotify.Location = New System.Drawing.Point(611, 257)
        Me.cboNotify.Name = "cboNotify"
        Me.cboNotify.Size = New System.Drawing.Size(252, 24)
        Me.cboNotify.TabIndex = 245
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label82.Location = New System.Drawing.Point(340, 190)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(86, 13)
        Me.Label82.TabIndex = 285
        Me.Label82.Text = "S. Contract No. :"
        '
        'cboConsignee
        '
        Me.cboConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboConsignee.FormattingEnabled = True
        Me.cboConsignee.Location = New System.Drawing.Point(611, 141)
        Me.cboConsignee.Name = "cboConsignee"
        Me.cboConsignee.Size = New System.Drawing.Size(252, 24)
        Me.cboConsignee.TabIndex = 240
        '
        'txtShipperRef
        '
        Me.txtShipperRef.Location = New System.Drawing.Point(430, 188)
        Me.txtShipperRef.Name = "txtShipperRef"
        Me.txtShipperRef.Size = New System.Drawing.Size(143, 20)
        Me.txtShipperRef.TabIndex = 24
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(589, 286)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(16, 23)
        Me.Button3.TabIndex = 247
        Me.Button3.Text = ">"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label81.Location = New System.Drawing.Point(372, 290)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(53, 13)
        Me.Label81.TabIndex = 283
        Me.Label81.Text = "P/O No. :"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(589, 170)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(16, 23)
        Me.Button2.TabIndex = 242
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtOnboardDate
        '
        Me.txtOnboardDate.Location = New System.Drawing.Point(430, 287)
        Me.txtOnboardDate.Name = "txtOnboardDate"
        Me.txtOnboardDate.Size = New System.Drawing.Size(144, 20)
        Me.txtOnboardDate.TabIndex = 21
        '
        'lblNotify
        '
        Me.lblNotify.AutoSize = True
        Me.lblNotify.ForeColor = System.Drawing.Color.Maroon
        Me.lblNotify.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNotify.Location = New System.Drawing.Point(608, 241)
        Me.lblNotify.Name = "lblNotify"
        Me.lblNotify.Size = New System.Drawing.Size(120, 13)
        Me.lblNotify.TabIndex = 246
        Me.lblNotify.Text = "Người được thông báo :"
        Me.lblNotify.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label80.Location = New System.Drawing.Point(399, 267)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(27, 13)
        Me.Label80.TabIndex = 281
        Me.Label80.Text = "CC :"
        '
        'lblConsignee
        '
        Me.lblConsignee.AutoSize = True
        Me.lblConsignee.ForeColor = System.Drawing.Color.Maroon
        Me.lblConsignee.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblConsignee.Location = New System.Drawing.Point(608, 125)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(68, 13)
        Me.lblConsignee.TabIndex = 244
        Me.lblConsignee.Text = "Người nhận :"
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(430, 263)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(144, 20)
        Me.txtCC.TabIndex = 18
        '
        'lblShipper
        '
        Me.lblShipper.AutoSize = True
        Me.lblShipper.ForeColor = System.Drawing.Color.Maroon
        Me.lblShipper.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblShipper.Location = New System.Drawing.Point(608, 1)
        Me.lblShipper.Name = "lblShipper"
        Me.lblShipper.Size = New System.Drawing.Size(58, 13)
        Me.lblShipper.TabIndex = 241
        Me.lblShipper.Text = "Người gửi :"
        Me.lblShipper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label79.Location = New System.Drawing.Point(399, 244)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(27, 13)
        Me.Label79.TabIndex = 279
        Me.Label79.Text = "PP :"
        '
        'txtShipper
        '
        Me.txtShipper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShipper.BackColor = System.Drawing.Color.White
        Me.txtShipper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipper.ForeColor = System.Drawing.Color.Blue
        Me.txtShipper.Location = New System.Drawing.Point(611, 45)
        Me.txtShipper.Multiline = True
        Me.txtShipper.Name = "txtShipper"
        Me.txtShipper.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtShipper.Size = New System.Drawing.Size(252, 74)
        Me.txtShipper.TabIndex = 239
        '
        'txtPP
        '
        Me.txtPP.Location = New System.Drawing.Point(430, 240)
        Me.txtPP.Name = "txtPP"
        Me.txtPP.Size = New System.Drawing.Size(144, 20)
        Me.txtPP.TabIndex = 15
        '
        'txtConsignee
        '
        Me.txtConsignee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConsignee.BackColor = System.Drawing.Color.White
        Me.txtConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsignee.ForeColor = System.Drawing.Color.Blue
        Me.txtConsignee.Location = New System.Drawing.Point(611, 170)
        Me.txtConsignee.Multiline = True
        Me.txtConsignee.Name = "txtConsignee"
        Me.txtConsignee.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConsignee.Size = New System.Drawing.Size(252, 68)
        Me.txtConsignee.TabIndex = 243
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label63.Location = New System.Drawing.Point(972, 271)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(36, 13)
        Me.Label63.TabIndex = 277
        Me.Label63.Text = "POR :"
        Me.Label63.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label60.Location = New System.Drawing.Point(836, 305)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(102, 13)
        Me.Label60.TabIndex = 275
        Me.Label60.Text = "Number Of Original :"
        Me.Label60.Visible = False
        '
        'txtNumberOfOriginal
        '
        Me.txtNumberOfOriginal.Location = New System.Drawing.Point(944, 301)
        Me.txtNumberOfOriginal.Name = "txtNumberOfOriginal"
        Me.txtNumberOfOriginal.Size = New System.Drawing.Size(181, 20)
        Me.txtNumberOfOriginal.TabIndex = 25
        Me.txtNumberOfOriginal.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label59.Location = New System.Drawing.Point(339, 167)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(87, 13)
        Me.Label59.TabIndex = 273
        Me.Label59.Text = "Place and Date :"
        '
        'txtPlaceAndDate
        '
        Me.txtPlaceAndDate.Location = New System.Drawing.Point(430, 161)
        Me.txtPlaceAndDate.Name = "txtPlaceAndDate"
        Me.txtPlaceAndDate.Size = New System.Drawing.Size(143, 20)
        Me.txtPlaceAndDate.TabIndex = 26
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label57.Location = New System.Drawing.Point(7, 191)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(63, 26)
        Me.Label57.TabIndex = 271
        Me.Label57.Text = "Freight " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payable at :"
        '
        'txtFreightPayableAt
        '
        Me.txtFreightPayableAt.Location = New System.Drawing.Point(85, 191)
        Me.txtFreightPayableAt.Name = "txtFreightPayableAt"
        Me.txtFreightPayableAt.Size = New System.Drawing.Size(241, 20)
        Me.txtFreightPayableAt.TabIndex = 23
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label56.Location = New System.Drawing.Point(1011, 310)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(45, 13)
        Me.Label56.TabIndex = 269
        Me.Label56.Text = "Freight :"
        Me.Label56.Visible = False
        '
        'txtFreightAmount
        '
        Me.txtFreightAmount.Location = New System.Drawing.Point(916, 275)
        Me.txtFreightAmount.Name = "txtFreightAmount"
        Me.txtFreightAmount.Size = New System.Drawing.Size(209, 20)
        Me.txtFreightAmount.TabIndex = 22
        Me.txtFreightAmount.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(475, 136)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(14, 23)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "<"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(474, 109)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(14, 23)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "<"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label16.Location = New System.Drawing.Point(6, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 263
        Me.Label16.Text = "Sale :"
        '
        'cboSale
        '
        Me.cboSale.DropDownWidth = 300
        Me.cboSale.FormattingEnabled = True
        Me.cboSale.Location = New System.Drawing.Point(85, 164)
        Me.cboSale.Name = "cboSale"
        Me.cboSale.Size = New System.Drawing.Size(242, 21)
        Me.cboSale.TabIndex = 19
        '
        'txtBL_Type
        '
        Me.txtBL_Type.Location = New System.Drawing.Point(640, 306)
        Me.txtBL_Type.Name = "txtBL_Type"
        Me.txtBL_Type.Size = New System.Drawing.Size(66, 20)
        Me.txtBL_Type.TabIndex = 17
        Me.txtBL_Type.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(1000, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 237
        Me.Label5.Text = "BL_Type :"
        Me.Label5.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(728, 322)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(10, 23)
        Me.Button5.TabIndex = 28
        Me.Button5.Text = ">"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'cboagency
        '
        Me.cboagency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboagency.FormattingEnabled = True
        Me.cboagency.Location = New System.Drawing.Point(695, 325)
        Me.cboagency.Name = "cboagency"
        Me.cboagency.Size = New System.Drawing.Size(27, 24)
        Me.cboagency.TabIndex = 27
        Me.cboagency.Visible = False
        '
        'txtAgencyName
        '
        Me.txtAgencyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtAgencyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgencyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencyName.ForeColor = System.Drawing.Color.Maroon
        Me.txtAgencyName.Location = New System.Drawing.Point(691, 316)
        Me.txtAgencyName.Multiline = True
        Me.txtAgencyName.Name = "txtAgencyName"
        Me.txtAgencyName.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgencyName.Size = New System.Drawing.Size(27, 30)
        Me.txtAgencyName.TabIndex = 29
        Me.txtAgencyName.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Maroon
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(676, 299)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(49, 13)
        Me.Label58.TabIndex = 261
        Me.Label58.Text = "Agency :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label58.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label15.Location = New System.Drawing.Point(383, 317)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 257
        Me.Label15.Text = "Carrier :"
        '
        'cboCarrier
        '
        Me.cboCarrier.FormattingEnabled = True
        Me.cboCarrier.Location = New System.Drawing.Point(429, 313)
        Me.cboCarrier.Name = "cboCarrier"
        Me.cboCarrier.Size = New System.Drawing.Size(145, 21)
        Me.cboCarrier.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Location = New System.Drawing.Point(1000, 330)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 255
        Me.Label14.Text = "Port :"
        Me.Label14.Visible = False
        '
        'cboCY
        '
        Me.cboCY.FormattingEnabled = True
        Me.cboCY.Location = New System.Drawing.Point(1033, 138)
        Me.cboCY.Name = "cboCY"
        Me.cboCY.Size = New System.Drawing.Size(120, 21)
        Me.cboCY.TabIndex = 16
        Me.cboCY.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.Location = New System.Drawing.Point(6, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 253
        Me.Label12.Text = "Delivery :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Location = New System.Drawing.Point(311, 351)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.TabIndex = 251
        Me.Label13.Text = "DEL :"
        Me.Label13.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Location = New System.Drawing.Point(6, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 249
        Me.Label11.Text = "Cargo arrived :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.Location = New System.Drawing.Point(5, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 247
        Me.Label10.Text = "Nơi xếp hàng :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label9.Location = New System.Drawing.Point(333, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 245
        Me.Label9.Text = "Dated :"
        '
        'dtpETA
        '
        Me.dtpETA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETA.Location = New System.Drawing.Point(492, 137)
        Me.dtpETA.Name = "dtpETA"
        Me.dtpETA.Size = New System.Drawing.Size(82, 20)
        Me.dtpETA.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(333, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "Dated :"
        '
        'dtpETD
        '
        Me.dtpETD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpETD.Location = New System.Drawing.Point(491, 110)
        Me.dtpETD.Name = "dtpETD"
        Me.dtpETD.Size = New System.Drawing.Size(82, 20)
        Me.dtpETD.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(299, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "Number (Loại xe):"
        '
        'txtVoyage
        '
        Me.txtVoyage.Location = New System.Drawing.Point(391, 40)
        Me.txtVoyage.Name = "txtVoyage"
        Me.txtVoyage.Size = New System.Drawing.Size(182, 20)
        Me.txtVoyage.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label6.Location = New System.Drawing.Point(3, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 239
        Me.Label6.Text = "Trans. (Nhà xe) :"
        '
        'txtVessel
        '
        Me.txtVessel.Location = New System.Drawing.Point(101, 40)
        Me.txtVessel.Name = "txtVessel"
        Me.txtVessel.Size = New System.Drawing.Size(192, 20)
        Me.txtVessel.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(299, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 235
        Me.Label4.Text = "CY-CFS :"
        '
        'txtCYCFS
        '
        Me.txtCYCFS.Location = New System.Drawing.Point(391, 17)
        Me.txtCYCFS.Name = "txtCYCFS"
        Me.txtCYCFS.Size = New System.Drawing.Size(182, 20)
        Me.txtCYCFS.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(5, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 233
        Me.Label3.Text = "REF :"
        '
        'txtRef
        '
        Me.txtRef.Location = New System.Drawing.Point(101, 17)
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(192, 20)
        Me.txtRef.TabIndex = 0
        '
        'Containers
        '
        Me.Containers.Controls.Add(Me.Button49)
        Me.Containers.Controls.Add(Me.txtType1)
        Me.Containers.Controls.Add(Me.dgdContainers)
        Me.Containers.Controls.Add(Me.Button50)
        Me.Containers.Controls.Add(Me.Label22)
        Me.Containers.Controls.Add(Me.Label83)
        Me.Containers.Controls.Add(Me.txtPackages)
        Me.Containers.Controls.Add(Me.Label26)
        Me.Containers.Controls.Add(Me.txtCBM1)
        Me.Containers.Controls.Add(Me.Label25)
        Me.Containers.Controls.Add(Me.txtsoKg1)
        Me.Containers.Controls.Add(Me.Label24)
    End Sub

#End Region

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHoadonvaora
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHoadonvaora))
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.chkHDVao = New System.Windows.Forms.CheckBox
        Me.txtghichu = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtthuegtgt = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtthuesuat = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtdoanhsochuathue = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtmathang = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtmasothuenguoi = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txttennguoi = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtngaythangnam = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtsohoadon = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtkihieuhoadon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpNgay = New System.Windows.Forms.DateTimePicker
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txtStt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dgdCurrency = New System.Windows.Forms.DataGridView
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.hoadonid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.stt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.billno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kihieuhoadon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohoadon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaythangnam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tennguoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.masothuenguoi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mathang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.doanhsochuathue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thuesuat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.thuegtgt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Continued = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Editable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Approve = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UpdateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtbillno = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraUpdate.Controls.Add(Me.txtbillno)
        Me.fraUpdate.Controls.Add(Me.Label12)
        Me.fraUpdate.Controls.Add(Me.chkHDVao)
        Me.fraUpdate.Controls.Add(Me.txtghichu)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.txtthuegtgt)
        Me.fraUpdate.Controls.Add(Me.Label10)
        Me.fraUpdate.Controls.Add(Me.txtthuesuat)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.txtdoanhsochuathue)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.txtmathang)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.Controls.Add(Me.txtmasothuenguoi)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txttennguoi)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.Button1)
        Me.fraUpdate.Controls.Add(Me.txtngaythangnam)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtsohoadon)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.txtkihieuhoadon)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.dtpNgay)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOk)
        Me.fraUpdate.Controls.Add(Me.txtStt)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Location = New System.Drawing.Point(9, 259)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(1185, 137)
        Me.fraUpdate.TabIndex = 0
        Me.fraUpdate.TabStop = False
        '
        'chkHDVao
        '
        Me.chkHDVao.AutoSize = True
        Me.chkHDVao.Location = New System.Drawing.Point(17, 66)
        Me.chkHDVao.Name = "chkHDVao"
        Me.chkHDVao.Size = New System.Drawing.Size(67, 17)
        Me.chkHDVao.TabIndex = 22
        Me.chkHDVao.Text = "Đầu vào"
        Me.chkHDVao.UseVisualStyleBackColor = True
        '
        'txtghichu
        '
        Me.txtghichu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtghichu.Location = New System.Drawing.Point(673, 88)
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(261, 20)
        Me.txtghichu.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(671, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Ghi chú :"
        '
        'txtthuegtgt
        '
        Me.txtthuegtgt.Location = New System.Drawing.Point(578, 88)
        Me.txtthuegtgt.Name = "txtthuegtgt"
        Me.txtthuegtgt.Size = New System.Drawing.Size(89, 20)
        Me.txtthuegtgt.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(576, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Thuế GTGT :"
        '
        'txtthuesuat
        '
        Me.txtthuesuat.Location = New System.Drawing.Point(473, 88)
        Me.txtthuesuat.Name = "txtthuesuat"
        Me.txtthuesuat.Size = New System.Drawing.Size(89, 20)
        Me.txtthuesuat.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(471, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Thuế suất :"
        '
        'txtdoanhsochuathue
        '
        Me.txtdoanhsochuathue.Location = New System.Drawing.Point(364, 88)
        Me.txtdoanhsochuathue.Name = "txtdoanhsochuathue"
        Me.txtdoanhsochuathue.Size = New System.Drawing.Size(89, 20)
        Me.txtdoanhsochuathue.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(361, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Doanh số chưa thuế :"
        '
        'txtmathang
        '
        Me.txtmathang.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmathang.Location = New System.Drawing.Point(845, 33)
        Me.txtmathang.Name = "txtmathang"
        Me.txtmathang.Size = New System.Drawing.Size(89, 20)
        Me.txtmathang.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(844, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Mặt hàng :"
        '
        'txtmasothuenguoi
        '
        Me.txtmasothuenguoi.Location = New System.Drawing.Point(750, 35)
        Me.txtmasothuenguoi.Name = "txtmasothuenguoi"
        Me.txtmasothuenguoi.Size = New System.Drawing.Size(89, 20)
        Me.txtmasothuenguoi.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(750, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Mã số thuế :"
        '
        'txttennguoi
        '
        Me.txttennguoi.AcceptsReturn = True
        Me.txttennguoi.Location = New System.Drawing.Point(578, 36)
        Me.txttennguoi.Name = "txttennguoi"
        Me.txttennguoi.Size = New System.Drawing.Size(166, 20)
        Me.txttennguoi.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(578, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Tên người bán/mua :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(457, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(17, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtngaythangnam
        '
        Me.txtngaythangnam.Location = New System.Drawing.Point(364, 36)
        Me.txtngaythangnam.Name = "txtngaythangnam"
        Me.txtngaythangnam.Size = New System.Drawing.Size(89, 20)
        Me.txtngaythangnam.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(364, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Ngày tháng năm :"
        '
        'txtsohoadon
        '
        Me.txtsohoadon.Location = New System.Drawing.Point(269, 36)
        Me.txtsohoadon.Name = "txtsohoadon"
        Me.txtsohoadon.Size = New System.Drawing.Size(89, 20)
        Me.txtsohoadon.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(269, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Số Hóa đơn :"
        '
        'txtkihieuhoadon
        '
        Me.txtkihieuhoadon.Location = New System.Drawing.Point(174, 36)
        Me.txtkihieuhoadon.Name = "txtkihieuhoadon"
        Me.txtkihieuhoadon.Size = New System.Drawing.Size(89, 20)
        Me.txtkihieuhoadon.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(174, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Kí hiệu Hóa đơn :"
        '
        'dtpNgay
        '
        Me.dtpNgay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgay.Location = New System.Drawing.Point(473, 36)
        Me.dtpNgay.Name = "dtpNgay"
        Me.dtpNgay.Size = New System.Drawing.Size(99, 20)
        Me.dtpNgay.TabIndex = 5
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(14, 108)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 15
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(95, 108)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 16
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtStt
        '
        Me.txtStt.Location = New System.Drawing.Point(17, 36)
        Me.txtStt.Name = "txtStt"
        Me.txtStt.Size = New System.Drawing.Size(40, 20)
        Me.txtStt.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "STT :"
        '
        'dgdCurrency
        '
        Me.dgdCurrency.AllowUserToAddRows = False
        Me.dgdCurrency.AllowUserToDeleteRows = False
        Me.dgdCurrency.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdCurrency.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdCurrency.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hoadonid, Me.stt, Me.billno, Me.kihieuhoadon, Me.sohoadon, Me.ngaythangnam, Me.tennguoi, Me.masothuenguoi, Me.mathang, Me.doanhsochuathue, Me.thuesuat, Me.thuegtgt, Me.ghichu, Me.vao, Me.Continued, Me.Editable, Me.Approve, Me.UserID, Me.UpdateTime})
        Me.dgdCurrency.Location = New System.Drawing.Point(9, 31)
        Me.dgdCurrency.Name = "dgdCurrency"
        Me.dgdCurrency.Size = New System.Drawing.Size(1185, 222)
        Me.dgdCurrency.TabIndex = 6
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.ExportExcelToolStripMenuItem, Me.smnuDelete, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1206, 24)
        Me.MenuStrip.TabIndex = 7
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'smnuSearch
        '
        Me.smnuSearch.Name = "smnuSearch"
        Me.smnuSearch.Size = New System.Drawing.Size(54, 20)
        Me.smnuSearch.Text = "Search"
        '
        'smnuAdd
        '
        Me.smnuAdd.Name = "smnuAdd"
        Me.smnuAdd.Size = New System.Drawing.Size(43, 20)
        Me.smnuAdd.Text = "New"
        '
        'smnuEdit
        '
        Me.smnuEdit.Name = "smnuEdit"
        Me.smnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.smnuEdit.Text = "Edit"
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.ExportExcelToolStripMenuItem.Text = "Export Excel"
        '
        'smnuDelete
        '
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "Delete"
        Me.smnuDelete.Visible = False
        '
        'smnuExit
        '
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "Exit"
        '
        'hoadonid
        '
        Me.hoadonid.DataPropertyName = "hoadonid"
        Me.hoadonid.HeaderText = "hoadonid"
        Me.hoadonid.Name = "hoadonid"
        Me.hoadonid.Visible = False
        '
        'stt
        '
        Me.stt.DataPropertyName = "stt"
        Me.stt.HeaderText = "STT"
        Me.stt.Name = "stt"
        '
        'billno
        '
        Me.billno.DataPropertyName = "billno"
        Me.billno.HeaderText = "Bill Number"
        Me.billno.Name = "billno"
        '
        'kihieuhoadon
        '
        Me.kihieuhoadon.DataPropertyName = "kihieuhoadon"
        Me.kihieuhoadon.HeaderText = "Kí hiệu hóa đơn"
        Me.kihieuhoadon.Name = "kihieuhoadon"
        '
        'sohoadon
        '
        Me.sohoadon.DataPropertyName = "sohoadon"
        Me.sohoadon.HeaderText = "Số hóa đơn"
        Me.sohoadon.Name = "sohoadon"
        '
        'ngaythangnam
        '
        Me.ngaythangnam.DataPropertyName = "ngaythangnam"
        Me.ngaythangnam.HeaderText = "Ngày tháng năm"
        Me.ngaythangnam.Name = "ngaythangnam"
        '
        'tennguoi
        '
        Me.tennguoi.DataPropertyName = "tennguoi"
        Me.tennguoi.HeaderText = "Tên người bán"
        Me.tennguoi.Name = "tennguoi"
        '
        'masothuenguoi
        '
        Me.masothuenguoi.DataPropertyName = "masothuenguoi"
        Me.masothuenguoi.HeaderText = "Mã số thuế người bán"
        Me.masothuenguoi.Name = "masothuenguoi"
        '
        'mathang
        '
        Me.mathang.DataPropertyName = "mathang"
        Me.mathang.HeaderText = "Mặt hàng"
        Me.mathang.Name = "mathang"
        '
        'doanhsochuathue
        '
        Me.doanhsochuathue.DataPropertyName = "doanhsochuathue"
        Me.doanhsochuathue.HeaderText = "Doanh số mua/bán chưa thuế"
        Me.doanhsochuathue.Name = "doanhsochuathue"
        '
        'thuesuat
        '
        Me.thuesuat.DataPropertyName = "thuesuat"
        Me.thuesuat.HeaderText = "Thuế suất"
        Me.thuesuat.Name = "thuesuat"
        '
        'thuegtgt
        '
        Me.thuegtgt.DataPropertyName = "thuegtgt"
        Me.thuegtgt.HeaderText = "Thuế GTGT"
        Me.thuegtgt.Name = "thuegtgt"
        '
        'ghichu
        '
        Me.ghichu.DataPropertyName = "ghichu"
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        '
        'vao
        '
        Me.vao.DataPropertyName = "vao"
        Me.vao.HeaderText = "HĐ Vào/Ra"
        Me.vao.Name = "vao"
        '
        'Continued
        '
        Me.Continued.DataPropertyName = "Continued"
        Me.Continued.HeaderText = "Continued"
        Me.Continued.Name = "Continued"
        Me.Continued.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Continued.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Continued.Visible = False
        '
        'Editable
        '
        Me.Editable.DataPropertyName = "Editable"
        Me.Editable.HeaderText = "Editable"
        Me.Editable.Name = "Editable"
        Me.Editable.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Editable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Editable.Visible = False
        '
        'Approve
        '
        Me.Approve.DataPropertyName = "Approve"
        Me.Approve.HeaderText = "Approve"
        Me.Approve.Name = "Approve"
        Me.Approve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Approve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'UserID
        '
        Me.UserID.DataPropertyName = "UserID"
        Me.UserID.HeaderText = "userID"
        Me.UserID.Name = "UserID"
        '
        'UpdateTime
        '
        Me.UpdateTime.DataPropertyName = "UpdateTime"
        Me.UpdateTime.HeaderText = "UpdateTime"
        Me.UpdateTime.Name = "UpdateTime"
        '
        'txtbillno
        '
        Me.txtbillno.Location = New System.Drawing.Point(79, 36)
        Me.txtbillno.Name = "txtbillno"
        Me.txtbillno.Size = New System.Drawing.Size(89, 20)
        Me.txtbillno.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(79, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Bill Number :"
        '
        'frmHoadonvaora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 411)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdCurrency)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHoadonvaora"
        Me.Text = "Hóa đơn (vào/ra)"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents dtpNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents txtStt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgdCurrency As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtkihieuhoadon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtngaythangnam As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsohoadon As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtmasothuenguoi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txttennguoi As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtmathang As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdoanhsochuathue As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtthuegtgt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtthuesuat As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtghichu As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkHDVao As System.Windows.Forms.CheckBox
    Friend WithEvents hoadonid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kihieuhoadon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sohoadon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaythangnam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tennguoi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents masothuenguoi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mathang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents doanhsochuathue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thuesuat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents thuegtgt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Continued As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Editable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Approve As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UpdateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtbillno As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class

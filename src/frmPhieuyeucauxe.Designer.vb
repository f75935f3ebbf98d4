<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhieuyeucauxe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhieuyeucauxe))
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.txtnguoiyeucau = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txttruongbophan = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txthcns = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtngayve = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtphutve = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtgiove = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtngaydi = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtphutdi = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtgiodi = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtmucdichsudungxe = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtnguoidicung = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtloaixeyeucau = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtbophan = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtchucvu = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txthovaten = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dgdterminal = New System.Windows.Forms.DataGridView
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hovaten = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chucvu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bophan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loaixeyeucau = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nguoidicung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mucdichsudungxe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.giodi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phutdi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaydi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.giove = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.phutve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngayve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hcns = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.truongbophan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nguoiyeucau = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdterminal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.txtnguoiyeucau)
        Me.fraUpdate.Controls.Add(Me.Label15)
        Me.fraUpdate.Controls.Add(Me.txttruongbophan)
        Me.fraUpdate.Controls.Add(Me.Label14)
        Me.fraUpdate.Controls.Add(Me.txthcns)
        Me.fraUpdate.Controls.Add(Me.Label13)
        Me.fraUpdate.Controls.Add(Me.txtngayve)
        Me.fraUpdate.Controls.Add(Me.Label10)
        Me.fraUpdate.Controls.Add(Me.txtphutve)
        Me.fraUpdate.Controls.Add(Me.Label11)
        Me.fraUpdate.Controls.Add(Me.txtgiove)
        Me.fraUpdate.Controls.Add(Me.Label12)
        Me.fraUpdate.Controls.Add(Me.txtngaydi)
        Me.fraUpdate.Controls.Add(Me.Label9)
        Me.fraUpdate.Controls.Add(Me.txtphutdi)
        Me.fraUpdate.Controls.Add(Me.Label8)
        Me.fraUpdate.Controls.Add(Me.txtgiodi)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.Controls.Add(Me.txtmucdichsudungxe)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.txtnguoidicung)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txtloaixeyeucau)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.txtbophan)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.txtchucvu)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOk)
        Me.fraUpdate.Controls.Add(Me.txthovaten)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Location = New System.Drawing.Point(12, 198)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(936, 225)
        Me.fraUpdate.TabIndex = 3
        Me.fraUpdate.TabStop = False
        '
        'txtnguoiyeucau
        '
        Me.txtnguoiyeucau.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnguoiyeucau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnguoiyeucau.Location = New System.Drawing.Point(541, 161)
        Me.txtnguoiyeucau.Name = "txtnguoiyeucau"
        Me.txtnguoiyeucau.Size = New System.Drawing.Size(389, 22)
        Me.txtnguoiyeucau.TabIndex = 35
        Me.txtnguoiyeucau.Tag = "c"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(453, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Tag = "c"
        Me.Label15.Text = "Người yêu cầu :"
        '
        'txttruongbophan
        '
        Me.txttruongbophan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttruongbophan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttruongbophan.Location = New System.Drawing.Point(541, 133)
        Me.txttruongbophan.Name = "txttruongbophan"
        Me.txttruongbophan.Size = New System.Drawing.Size(389, 22)
        Me.txttruongbophan.TabIndex = 33
        Me.txttruongbophan.Tag = "c"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(446, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 32
        Me.Label14.Tag = "c"
        Me.Label14.Text = "Trưởng bộ phận :"
        '
        'txthcns
        '
        Me.txthcns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txthcns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthcns.Location = New System.Drawing.Point(541, 105)
        Me.txthcns.Name = "txthcns"
        Me.txthcns.Size = New System.Drawing.Size(389, 22)
        Me.txthcns.TabIndex = 31
        Me.txthcns.Tag = "c"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(492, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 30
        Me.Label13.Tag = "c"
        Me.Label13.Text = "HCNS :"
        '
        'txtngayve
        '
        Me.txtngayve.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtngayve.Location = New System.Drawing.Point(784, 77)
        Me.txtngayve.Name = "txtngayve"
        Me.txtngayve.Size = New System.Drawing.Size(146, 22)
        Me.txtngayve.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(734, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Ngày về :"
        '
        'txtphutve
        '
        Me.txtphutve.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtphutve.Location = New System.Drawing.Point(662, 77)
        Me.txtphutve.Name = "txtphutve"
        Me.txtphutve.Size = New System.Drawing.Size(62, 22)
        Me.txtphutve.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(612, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Phút về :"
        '
        'txtgiove
        '
        Me.txtgiove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgiove.Location = New System.Drawing.Point(541, 77)
        Me.txtgiove.Name = "txtgiove"
        Me.txtgiove.Size = New System.Drawing.Size(62, 22)
        Me.txtgiove.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(494, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Giờ về :"
        '
        'txtngaydi
        '
        Me.txtngaydi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtngaydi.Location = New System.Drawing.Point(784, 49)
        Me.txtngaydi.Name = "txtngaydi"
        Me.txtngaydi.Size = New System.Drawing.Size(146, 22)
        Me.txtngaydi.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(734, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Ngày đi :"
        '
        'txtphutdi
        '
        Me.txtphutdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtphutdi.Location = New System.Drawing.Point(662, 49)
        Me.txtphutdi.Name = "txtphutdi"
        Me.txtphutdi.Size = New System.Drawing.Size(62, 22)
        Me.txtphutdi.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(612, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Phút đi :"
        '
        'txtgiodi
        '
        Me.txtgiodi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgiodi.Location = New System.Drawing.Point(541, 49)
        Me.txtgiodi.Name = "txtgiodi"
        Me.txtgiodi.Size = New System.Drawing.Size(62, 22)
        Me.txtgiodi.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(494, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Giờ đi :"
        '
        'txtmucdichsudungxe
        '
        Me.txtmucdichsudungxe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmucdichsudungxe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmucdichsudungxe.Location = New System.Drawing.Point(541, 21)
        Me.txtmucdichsudungxe.Name = "txtmucdichsudungxe"
        Me.txtmucdichsudungxe.Size = New System.Drawing.Size(389, 22)
        Me.txtmucdichsudungxe.TabIndex = 17
        Me.txtmucdichsudungxe.Tag = "c"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(434, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Tag = "c"
        Me.Label6.Text = "Mục đích sử dụng :"
        '
        'txtnguoidicung
        '
        Me.txtnguoidicung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnguoidicung.Location = New System.Drawing.Point(112, 133)
        Me.txtnguoidicung.Name = "txtnguoidicung"
        Me.txtnguoidicung.Size = New System.Drawing.Size(305, 22)
        Me.txtnguoidicung.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(21, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Người đi cùng :"
        '
        'txtloaixeyeucau
        '
        Me.txtloaixeyeucau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtloaixeyeucau.Location = New System.Drawing.Point(112, 105)
        Me.txtloaixeyeucau.Name = "txtloaixeyeucau"
        Me.txtloaixeyeucau.Size = New System.Drawing.Size(305, 22)
        Me.txtloaixeyeucau.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(20, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Loại xe yêu cầu :"
        '
        'txtbophan
        '
        Me.txtbophan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbophan.Location = New System.Drawing.Point(112, 77)
        Me.txtbophan.Name = "txtbophan"
        Me.txtbophan.Size = New System.Drawing.Size(305, 22)
        Me.txtbophan.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(20, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Bộ phận :"
        '
        'txtchucvu
        '
        Me.txtchucvu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchucvu.Location = New System.Drawing.Point(112, 49)
        Me.txtchucvu.Name = "txtchucvu"
        Me.txtchucvu.Size = New System.Drawing.Size(305, 22)
        Me.txtchucvu.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(20, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Chức vụ :"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(774, 189)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(855, 189)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 7
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txthovaten
        '
        Me.txthovaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthovaten.Location = New System.Drawing.Point(112, 21)
        Me.txthovaten.Name = "txthovaten"
        Me.txthovaten.Size = New System.Drawing.Size(305, 22)
        Me.txthovaten.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(20, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Họ và tên :"
        '
        'dgdterminal
        '
        Me.dgdterminal.AllowUserToAddRows = False
        Me.dgdterminal.AllowUserToDeleteRows = False
        Me.dgdterminal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdterminal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.hovaten, Me.chucvu, Me.bophan, Me.loaixeyeucau, Me.nguoidicung, Me.mucdichsudungxe, Me.giodi, Me.phutdi, Me.ngaydi, Me.giove, Me.phutve, Me.ngayve, Me.hcns, Me.truongbophan, Me.nguoiyeucau})
        Me.dgdterminal.Location = New System.Drawing.Point(12, 27)
        Me.dgdterminal.Name = "dgdterminal"
        Me.dgdterminal.Size = New System.Drawing.Size(936, 150)
        Me.dgdterminal.TabIndex = 2
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.ExportExcelToolStripMenuItem, Me.PrintToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(959, 24)
        Me.MenuStrip.TabIndex = 4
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
        'smnuDelete
        '
        Me.smnuDelete.Name = "smnuDelete"
        Me.smnuDelete.Size = New System.Drawing.Size(52, 20)
        Me.smnuDelete.Text = "Delete"
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.ExportExcelToolStripMenuItem.Text = "Export Excel"
        '
        'smnuExit
        '
        Me.smnuExit.Name = "smnuExit"
        Me.smnuExit.Size = New System.Drawing.Size(37, 20)
        Me.smnuExit.Text = "Exit"
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'hovaten
        '
        Me.hovaten.DataPropertyName = "hovaten"
        Me.hovaten.HeaderText = "Họ và Tên"
        Me.hovaten.Name = "hovaten"
        '
        'chucvu
        '
        Me.chucvu.DataPropertyName = "chucvu"
        Me.chucvu.HeaderText = "Chức vụ"
        Me.chucvu.Name = "chucvu"
        '
        'bophan
        '
        Me.bophan.DataPropertyName = "bophan"
        Me.bophan.HeaderText = "Bộ phận"
        Me.bophan.Name = "bophan"
        '
        'loaixeyeucau
        '
        Me.loaixeyeucau.DataPropertyName = "loaixeyeucau"
        Me.loaixeyeucau.HeaderText = "Loại xe yêu cầu"
        Me.loaixeyeucau.Name = "loaixeyeucau"
        '
        'nguoidicung
        '
        Me.nguoidicung.DataPropertyName = "nguoidicung"
        Me.nguoidicung.HeaderText = "Người đi cùng"
        Me.nguoidicung.Name = "nguoidicung"
        '
        'mucdichsudungxe
        '
        Me.mucdichsudungxe.DataPropertyName = "mucdichsudungxe"
        Me.mucdichsudungxe.HeaderText = "Mục đích sử dụng xe"
        Me.mucdichsudungxe.Name = "mucdichsudungxe"
        '
        'giodi
        '
        Me.giodi.DataPropertyName = "giodi"
        Me.giodi.HeaderText = "Giờ đi"
        Me.giodi.Name = "giodi"
        '
        'phutdi
        '
        Me.phutdi.DataPropertyName = "phutdi"
        Me.phutdi.HeaderText = "Phút đi"
        Me.phutdi.Name = "phutdi"
        '
        'ngaydi
        '
        Me.ngaydi.DataPropertyName = "ngaydi"
        Me.ngaydi.HeaderText = "Ngày đi"
        Me.ngaydi.Name = "ngaydi"
        '
        'giove
        '
        Me.giove.DataPropertyName = "giove"
        Me.giove.HeaderText = "Giờ về"
        Me.giove.Name = "giove"
        '
        'phutve
        '
        Me.phutve.DataPropertyName = "phutve"
        Me.phutve.HeaderText = "Phút về"
        Me.phutve.Name = "phutve"
        '
        'ngayve
        '
        Me.ngayve.DataPropertyName = "ngayve"
        Me.ngayve.HeaderText = "Ngày về"
        Me.ngayve.Name = "ngayve"
        '
        'hcns
        '
        Me.hcns.DataPropertyName = "hcns"
        Me.hcns.HeaderText = "HCNS"
        Me.hcns.Name = "hcns"
        '
        'truongbophan
        '
        Me.truongbophan.DataPropertyName = "truongbophan"
        Me.truongbophan.HeaderText = "Trưởng bộ phận"
        Me.truongbophan.Name = "truongbophan"
        '
        'nguoiyeucau
        '
        Me.nguoiyeucau.DataPropertyName = "nguoiyeucau"
        Me.nguoiyeucau.HeaderText = "Người yêu cầu"
        Me.nguoiyeucau.Name = "nguoiyeucau"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'frmPhieuyeucauxe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 435)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdterminal)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPhieuyeucauxe"
        Me.Text = "Phiếu yêu cầu xe"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdterminal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents txthovaten As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgdterminal As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtnguoidicung As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtloaixeyeucau As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtbophan As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtchucvu As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtngaydi As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtphutdi As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtgiodi As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtmucdichsudungxe As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtnguoiyeucau As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txttruongbophan As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txthcns As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtngayve As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtphutve As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtgiove As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hovaten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chucvu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bophan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaixeyeucau As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nguoidicung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mucdichsudungxe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents giodi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phutdi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaydi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents giove As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents phutve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hcns As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents truongbophan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nguoiyeucau As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThongkeCongvan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThongkeCongvan))
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.stt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.socongvan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngaycongvan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhach = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gioitinh = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.namsinh = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quoctich = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohochieu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.congty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.noinhanvisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loaiCV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.trangthai = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dakiemtra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xinnctu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xinncden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.suco = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(99, 15)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker1.TabIndex = 0
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(241, 15)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker2.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(345, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Search"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.stt, Me.socongvan, Me.ngaycongvan, Me.tenkhach, Me.gioitinh, Me.namsinh, Me.quoctich, Me.sohochieu, Me.congty, Me.noinhanvisa, Me.loaiCV, Me.trangthai, Me.dakiemtra, Me.xinnctu, Me.xinncden, Me.ghichu, Me.suco})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 71)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1034, 344)
        Me.DataGridView1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Ngày CV :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(205, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "đến :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(205, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "đến :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Ngày hết hạn :"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(345, 42)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Search"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(241, 44)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker3.TabIndex = 7
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(99, 44)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker4.TabIndex = 6
        '
        'stt
        '
        Me.stt.HeaderText = "Số TT"
        Me.stt.Name = "stt"
        '
        'socongvan
        '
        Me.socongvan.DataPropertyName = "socongvan"
        Me.socongvan.HeaderText = "Số CV"
        Me.socongvan.Name = "socongvan"
        '
        'ngaycongvan
        '
        Me.ngaycongvan.DataPropertyName = "ngaycongvan"
        Me.ngaycongvan.HeaderText = "Ngày"
        Me.ngaycongvan.Name = "ngaycongvan"
        '
        'tenkhach
        '
        Me.tenkhach.HeaderText = "Tên khách"
        Me.tenkhach.Name = "tenkhach"
        '
        'gioitinh
        '
        Me.gioitinh.HeaderText = "Giới tính"
        Me.gioitinh.Name = "gioitinh"
        '
        'namsinh
        '
        Me.namsinh.HeaderText = "Năm sinh"
        Me.namsinh.Name = "namsinh"
        '
        'quoctich
        '
        Me.quoctich.HeaderText = "Quốc tịch"
        Me.quoctich.Name = "quoctich"
        '
        'sohochieu
        '
        Me.sohochieu.HeaderText = "Số hộ chiếu"
        Me.sohochieu.Name = "sohochieu"
        '
        'congty
        '
        Me.congty.HeaderText = "Công ty"
        Me.congty.Name = "congty"
        '
        'noinhanvisa
        '
        Me.noinhanvisa.HeaderText = "Nơi nhận VISA"
        Me.noinhanvisa.Name = "noinhanvisa"
        '
        'loaiCV
        '
        Me.loaiCV.HeaderText = "Loại CV"
        Me.loaiCV.Name = "loaiCV"
        '
        'trangthai
        '
        Me.trangthai.HeaderText = "Trạng thái"
        Me.trangthai.Name = "trangthai"
        '
        'dakiemtra
        '
        Me.dakiemtra.HeaderText = "Đã kiểm tra"
        Me.dakiemtra.Name = "dakiemtra"
        '
        'xinnctu
        '
        Me.xinnctu.HeaderText = "Xin nhập cảnh từ"
        Me.xinnctu.Name = "xinnctu"
        '
        'xinncden
        '
        Me.xinncden.HeaderText = "Xin nhập cảnh đến"
        Me.xinncden.Name = "xinncden"
        '
        'ghichu
        '
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        '
        'suco
        '
        Me.suco.HeaderText = "Sư cố (nếu có)"
        Me.suco.Name = "suco"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(459, 13)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(540, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "Export"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'frmThongkeCongvan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1058, 427)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmThongkeCongvan"
        Me.Text = "Thống kê công văn"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents stt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents socongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngaycongvan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenkhach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gioitinh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namsinh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quoctich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sohochieu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents congty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noinhanvisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaiCV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trangthai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dakiemtra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xinnctu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xinncden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents suco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class

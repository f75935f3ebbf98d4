<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSoluongkhach
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSoluongkhach))
        Me.dtpfrom = New System.Windows.Forms.DateTimePicker
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Stt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.socv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenkhach = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.quoctich = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sohochieu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.congty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.noinhanvisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.loaicv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dakt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpfrom
        '
        Me.dtpfrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpfrom.Location = New System.Drawing.Point(112, 12)
        Me.dtpfrom.Name = "dtpfrom"
        Me.dtpfrom.Size = New System.Drawing.Size(102, 20)
        Me.dtpfrom.TabIndex = 0
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(301, 13)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(102, 20)
        Me.dtpTo.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Từ ngày CV :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(222, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Đến ngày CV :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(426, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Search"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(509, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Export"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(590, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Stt, Me.socv, Me.ngay, Me.tenkhach, Me.quoctich, Me.sohochieu, Me.congty, Me.noinhanvisa, Me.loaicv, Me.dakt, Me.ghichu})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 53)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1098, 454)
        Me.DataGridView1.TabIndex = 7
        '
        'Stt
        '
        Me.Stt.HeaderText = "Số TT"
        Me.Stt.Name = "Stt"
        '
        'socv
        '
        Me.socv.HeaderText = "Số CV"
        Me.socv.Name = "socv"
        '
        'ngay
        '
        Me.ngay.HeaderText = "Ngày"
        Me.ngay.Name = "ngay"
        '
        'tenkhach
        '
        Me.tenkhach.HeaderText = "Tên khách"
        Me.tenkhach.Name = "tenkhach"
        '
        'quoctich
        '
        Me.quoctich.HeaderText = "Quốc tịch"
        Me.quoctich.Name = "quoctich"
        '
        'sohochieu
        '
        Me.sohochieu.HeaderText = "Số Hộ chiếu"
        Me.sohochieu.Name = "sohochieu"
        '
        'congty
        '
        Me.congty.HeaderText = "Công ty"
        Me.congty.Name = "congty"
        '
        'noinhanvisa
        '
        Me.noinhanvisa.HeaderText = "Nơi nhận Visa"
        Me.noinhanvisa.Name = "noinhanvisa"
        '
        'loaicv
        '
        Me.loaicv.HeaderText = "Loại CV"
        Me.loaicv.Name = "loaicv"
        '
        'dakt
        '
        Me.dakt.HeaderText = "Đã Kiểm tra"
        Me.dakt.Name = "dakt"
        '
        'ghichu
        '
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        '
        'frmReportSoluongkhach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1122, 519)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.dtpfrom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReportSoluongkhach"
        Me.Text = "Report Số lượng khách (Visa)"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Stt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents socv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenkhach As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quoctich As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sohochieu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents congty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noinhanvisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents loaicv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dakt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichu As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

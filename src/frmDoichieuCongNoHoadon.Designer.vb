<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoichieuCongNoHoadon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDoichieuCongNoHoadon))
        Me.cboCus = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Stt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sojob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ngayhd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soHD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sobill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thanhtoan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chiho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkpay = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboCus
        '
        Me.cboCus.FormattingEnabled = True
        Me.cboCus.Location = New System.Drawing.Point(84, 23)
        Me.cboCus.Name = "cboCus"
        Me.cboCus.Size = New System.Drawing.Size(535, 21)
        Me.cboCus.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Customer :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(544, 50)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(463, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(382, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Print"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Stt, Me.Sojob, Me.ngayhd, Me.soHD, Me.sobill, Me.Thanhtoan, Me.chiho})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 99)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(607, 379)
        Me.DataGridView1.TabIndex = 5
        '
        'Stt
        '
        Me.Stt.HeaderText = "Stt"
        Me.Stt.Name = "Stt"
        '
        'Sojob
        '
        Me.Sojob.HeaderText = "Số Job file"
        Me.Sojob.Name = "Sojob"
        '
        'ngayhd
        '
        Me.ngayhd.HeaderText = "Ngày Hóa đơn"
        Me.ngayhd.Name = "ngayhd"
        '
        'soHD
        '
        Me.soHD.HeaderText = "Số Hóa đơn"
        Me.soHD.Name = "soHD"
        '
        'sobill
        '
        Me.sobill.HeaderText = "Số Bill/tờ Khai"
        Me.sobill.Name = "sobill"
        '
        'Thanhtoan
        '
        Me.Thanhtoan.HeaderText = "Thanh toán"
        Me.Thanhtoan.Name = "Thanhtoan"
        '
        'chiho
        '
        Me.chiho.HeaderText = "Chi hộ"
        Me.chiho.Name = "chiho"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(84, 53)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Before date :"
        '
        'chkpay
        '
        Me.chkpay.AutoSize = True
        Me.chkpay.Location = New System.Drawing.Point(207, 56)
        Me.chkpay.Name = "chkpay"
        Me.chkpay.Size = New System.Drawing.Size(44, 17)
        Me.chkpay.TabIndex = 8
        Me.chkpay.Text = "Pay"
        Me.chkpay.UseVisualStyleBackColor = True
        '
        'frmDoichieuCongNoHoadon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 490)
        Me.Controls.Add(Me.chkpay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboCus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDoichieuCongNoHoadon"
        Me.Text = "Đối chiếu công nợ - Hóa đơn"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboCus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Stt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sojob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ngayhd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soHD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sobill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Thanhtoan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chiho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkpay As System.Windows.Forms.CheckBox
End Class

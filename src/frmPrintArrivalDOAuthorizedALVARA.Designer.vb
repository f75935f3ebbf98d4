<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintArrivalDOAuthorizedALVARA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintArrivalDOAuthorizedALVARA))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.chkHCM = New System.Windows.Forms.RadioButton
        Me.chkhp = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtemailnguoinhan = New System.Windows.Forms.TextBox
        Me.txtSFileName = New System.Windows.Forms.TextBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.txtsmtp = New System.Windows.Forms.ComboBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.txtport = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.txtpass = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.chkhtml = New System.Windows.Forms.CheckBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.txttimeout = New System.Windows.Forms.TextBox
        Me.chkSsl = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.txtemailnguoigui = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.txtGiay = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.txtKinhgui = New System.Windows.Forms.TextBox
        Me.cmdReviewHTML = New System.Windows.Forms.Button
        Me.Label128 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.cmdSent = New System.Windows.Forms.Button
        Me.txtNoidungEmail = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(302, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(221, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Print"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkHCM
        '
        Me.chkHCM.AutoSize = True
        Me.chkHCM.Location = New System.Drawing.Point(113, 13)
        Me.chkHCM.Name = "chkHCM"
        Me.chkHCM.Size = New System.Drawing.Size(83, 17)
        Me.chkHCM.TabIndex = 5
        Me.chkHCM.TabStop = True
        Me.chkHCM.Text = "Ho Chi Minh"
        Me.chkHCM.UseVisualStyleBackColor = True
        '
        'chkhp
        '
        Me.chkhp.AutoSize = True
        Me.chkhp.Location = New System.Drawing.Point(17, 13)
        Me.chkhp.Name = "chkhp"
        Me.chkhp.Size = New System.Drawing.Size(75, 17)
        Me.chkhp.TabIndex = 4
        Me.chkhp.TabStop = True
        Me.chkhp.Text = "Hai Phong"
        Me.chkhp.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ButtonX3)
        Me.GroupBox8.Controls.Add(Me.ButtonX2)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.txtemailnguoinhan)
        Me.GroupBox8.Controls.Add(Me.txtSFileName)
        Me.GroupBox8.Controls.Add(Me.ButtonX1)
        Me.GroupBox8.Controls.Add(Me.txtsmtp)
        Me.GroupBox8.Controls.Add(Me.Label131)
        Me.GroupBox8.Controls.Add(Me.txtport)
        Me.GroupBox8.Controls.Add(Me.Label130)
        Me.GroupBox8.Controls.Add(Me.txtpass)
        Me.GroupBox8.Controls.Add(Me.Label129)
        Me.GroupBox8.Controls.Add(Me.chkhtml)
        Me.GroupBox8.Controls.Add(Me.Label121)
        Me.GroupBox8.Controls.Add(Me.Label122)
        Me.GroupBox8.Controls.Add(Me.txttimeout)
        Me.GroupBox8.Controls.Add(Me.chkSsl)
        Me.GroupBox8.Controls.Add(Me.TextBox1)
        Me.GroupBox8.Controls.Add(Me.Label123)
        Me.GroupBox8.Controls.Add(Me.txtemailnguoigui)
        Me.GroupBox8.Controls.Add(Me.Label124)
        Me.GroupBox8.Controls.Add(Me.txtGiay)
        Me.GroupBox8.Controls.Add(Me.Label126)
        Me.GroupBox8.Controls.Add(Me.txtSubject)
        Me.GroupBox8.Controls.Add(Me.Label127)
        Me.GroupBox8.Controls.Add(Me.txtKinhgui)
        Me.GroupBox8.Controls.Add(Me.cmdReviewHTML)
        Me.GroupBox8.Controls.Add(Me.Label128)
        Me.GroupBox8.Controls.Add(Me.txtname)
        Me.GroupBox8.Controls.Add(Me.Button3)
        Me.GroupBox8.Controls.Add(Me.cmdSent)
        Me.GroupBox8.Controls.Add(Me.txtNoidungEmail)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(818, 493)
        Me.GroupBox8.TabIndex = 140
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Nội dung Email"
        Me.GroupBox8.Visible = False
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX3.Location = New System.Drawing.Point(102, 28)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX3.TabIndex = 273
        Me.ButtonX3.Text = "Load..."
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX2.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX2.Location = New System.Drawing.Point(31, 28)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX2.TabIndex = 272
        Me.ButtonX2.Text = "Save"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(445, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 271
        Me.Label1.Text = "Email người nhận :"
        '
        'txtemailnguoinhan
        '
        Me.txtemailnguoinhan.Location = New System.Drawing.Point(448, 79)
        Me.txtemailnguoinhan.Name = "txtemailnguoinhan"
        Me.txtemailnguoinhan.Size = New System.Drawing.Size(354, 20)
        Me.txtemailnguoinhan.TabIndex = 270
        '
        'txtSFileName
        '
        Me.txtSFileName.Location = New System.Drawing.Point(383, 239)
        Me.txtSFileName.Name = "txtSFileName"
        Me.txtSFileName.Size = New System.Drawing.Size(359, 20)
        Me.txtSFileName.TabIndex = 269
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.ForeColor = System.Drawing.Color.Navy
        Me.ButtonX1.Location = New System.Drawing.Point(316, 237)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX1.TabIndex = 268
        Me.ButtonX1.Text = "Upload"
        '
        'txtsmtp
        '
        Me.txtsmtp.FormattingEnabled = True
        Me.txtsmtp.Items.AddRange(New Object() {"smtp.mail.yahoo.com"})
        Me.txtsmtp.Location = New System.Drawing.Point(246, 163)
        Me.txtsmtp.Name = "txtsmtp"
        Me.txtsmtp.Size = New System.Drawing.Size(195, 21)
        Me.txtsmtp.TabIndex = 26
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(242, 185)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(78, 13)
        Me.Label131.TabIndex = 25
        Me.Label131.Text = "Port người gửi :"
        '
        'txtport
        '
        Me.txtport.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtport.Location = New System.Drawing.Point(245, 201)
        Me.txtport.Name = "txtport"
        Me.txtport.Size = New System.Drawing.Size(196, 20)
        Me.txtport.TabIndex = 24
        Me.txtport.Text = "25"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(28, 185)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(82, 13)
        Me.Label130.TabIndex = 23
        Me.Label130.Text = "Pass người gửi :"
        '
        'txtpass
        '
        Me.txtpass.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtpass.Location = New System.Drawing.Point(31, 201)
        Me.txtpass.Name = "txtpass"
        Me.txtpass.Size = New System.Drawing.Size(196, 20)
        Me.txtpass.TabIndex = 22
        Me.txtpass.UseSystemPasswordChar = True
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(242, 148)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(123, 13)
        Me.Label129.TabIndex = 21
        Me.Label129.Text = "SMTP Server người gửi :"
        '
        'chkhtml
        '
        Me.chkhtml.AutoSize = True
        Me.chkhtml.Location = New System.Drawing.Point(246, 245)
        Me.chkhtml.Name = "chkhtml"
        Me.chkhtml.Size = New System.Drawing.Size(45, 17)
        Me.chkhtml.TabIndex = 19
        Me.chkhtml.Text = "html"
        Me.chkhtml.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(445, 104)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(137, 13)
        Me.Label121.TabIndex = 18
        Me.Label121.Text = "Hướng dẩn khai báo SMTP"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(81, 246)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 13)
        Me.Label122.TabIndex = 17
        Me.Label122.Text = "TimeOut :"
        '
        'txttimeout
        '
        Me.txttimeout.Location = New System.Drawing.Point(140, 242)
        Me.txttimeout.Name = "txttimeout"
        Me.txttimeout.Size = New System.Drawing.Size(100, 20)
        Me.txttimeout.TabIndex = 16
        Me.txttimeout.Text = "0"
        '
        'chkSsl
        '
        Me.chkSsl.AutoSize = True
        Me.chkSsl.Location = New System.Drawing.Point(31, 244)
        Me.chkSsl.Name = "chkSsl"
        Me.chkSsl.Size = New System.Drawing.Size(40, 17)
        Me.chkSsl.TabIndex = 15
        Me.chkSsl.Text = "Ssl"
        Me.chkSsl.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(448, 118)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(354, 103)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.Text = "GMail: địa chỉ Email;smtp.gmail.com;Password;587 (Ssl=true)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yahoo:đ" & _
            "ịa chi Email;smtp.mail.yahoo.com;Password;25 (Ssl=false)"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(28, 148)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(84, 13)
        Me.Label123.TabIndex = 13
        Me.Label123.Text = "Email người gửi :"
        '
        'txtemailnguoigui
        '
        Me.txtemailnguoigui.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtemailnguoigui.Location = New System.Drawing.Point(31, 164)
        Me.txtemailnguoigui.Name = "txtemailnguoigui"
        Me.txtemailnguoigui.Size = New System.Drawing.Size(196, 20)
        Me.txtemailnguoigui.TabIndex = 12
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(243, 101)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(133, 13)
        Me.Label124.TabIndex = 11
        Me.Label124.Text = "Delay gửi Email (1g=1000):"
        '
        'txtGiay
        '
        Me.txtGiay.Location = New System.Drawing.Point(246, 117)
        Me.txtGiay.Name = "txtGiay"
        Me.txtGiay.Size = New System.Drawing.Size(196, 20)
        Me.txtGiay.TabIndex = 10
        Me.txtGiay.Text = "1"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(243, 63)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(93, 13)
        Me.Label126.TabIndex = 9
        Me.Label126.Text = "Chủ đề (Subject) :"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(246, 79)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(196, 20)
        Me.txtSubject.TabIndex = 8
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(28, 101)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(93, 13)
        Me.Label127.TabIndex = 7
        Me.Label127.Text = "Kính gửi ... + 'tên':"
        '
        'txtKinhgui
        '
        Me.txtKinhgui.Location = New System.Drawing.Point(31, 117)
        Me.txtKinhgui.Name = "txtKinhgui"
        Me.txtKinhgui.Size = New System.Drawing.Size(196, 20)
        Me.txtKinhgui.TabIndex = 6
        '
        'cmdReviewHTML
        '
        Me.cmdReviewHTML.Location = New System.Drawing.Point(183, 455)
        Me.cmdReviewHTML.Name = "cmdReviewHTML"
        Me.cmdReviewHTML.Size = New System.Drawing.Size(75, 23)
        Me.cmdReviewHTML.TabIndex = 5
        Me.cmdReviewHTML.Text = "View HTML"
        Me.cmdReviewHTML.UseVisualStyleBackColor = True
        Me.cmdReviewHTML.Visible = False
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(28, 63)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(116, 13)
        Me.Label128.TabIndex = 4
        Me.Label128.Text = "Tên (ẩn địa chỉ Email) :"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(31, 79)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(196, 20)
        Me.txtname.TabIndex = 3
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(102, 455)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdSent
        '
        Me.cmdSent.Location = New System.Drawing.Point(21, 455)
        Me.cmdSent.Name = "cmdSent"
        Me.cmdSent.Size = New System.Drawing.Size(75, 23)
        Me.cmdSent.TabIndex = 1
        Me.cmdSent.Text = "Sent"
        Me.cmdSent.UseVisualStyleBackColor = True
        '
        'txtNoidungEmail
        '
        Me.txtNoidungEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoidungEmail.Location = New System.Drawing.Point(31, 282)
        Me.txtNoidungEmail.Multiline = True
        Me.txtNoidungEmail.Name = "txtNoidungEmail"
        Me.txtNoidungEmail.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNoidungEmail.Size = New System.Drawing.Size(773, 168)
        Me.txtNoidungEmail.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "jpg"
        Me.OpenFileDialog1.FileName = "*.jpg"
        '
        'frmPrintArrivalDOAuthorizedALVARA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 538)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkHCM)
        Me.Controls.Add(Me.chkhp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPrintArrivalDOAuthorizedALVARA"
        Me.Text = "Print Arrival/DO/Authorized (ALVARA)"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkHCM As System.Windows.Forms.RadioButton
    Friend WithEvents chkhp As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtemailnguoinhan As System.Windows.Forms.TextBox
    Friend WithEvents txtSFileName As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtsmtp As System.Windows.Forms.ComboBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents txtport As System.Windows.Forms.TextBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents txtpass As System.Windows.Forms.TextBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents chkhtml As System.Windows.Forms.CheckBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents txttimeout As System.Windows.Forms.TextBox
    Friend WithEvents chkSsl As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents txtemailnguoigui As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents txtGiay As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents txtKinhgui As System.Windows.Forms.TextBox
    Friend WithEvents cmdReviewHTML As System.Windows.Forms.Button
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmdSent As System.Windows.Forms.Button
    Friend WithEvents txtNoidungEmail As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

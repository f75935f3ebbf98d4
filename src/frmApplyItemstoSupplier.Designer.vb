<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplyItemstoSupplier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplyItemstoSupplier))
        Me.fraUpdate = New System.Windows.Forms.GroupBox
        Me.txtthoigiandichvu = New System.Windows.Forms.TextBox
        Me.cbotenphi = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txttigia = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtgiatienUSD = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtgiatienVND = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbonhacungcap = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtghichu = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgdterminal = New System.Windows.Forms.DataGridView
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.nhaCungcap_chargesID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nhaCungCapID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chargesID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tenphi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currencyUSD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.currencyVND = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.exchange = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.timeForService = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ghichu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraUpdate.SuspendLayout()
        CType(Me.dgdterminal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraUpdate
        '
        Me.fraUpdate.Controls.Add(Me.txtthoigiandichvu)
        Me.fraUpdate.Controls.Add(Me.cbotenphi)
        Me.fraUpdate.Controls.Add(Me.Label6)
        Me.fraUpdate.Controls.Add(Me.Label5)
        Me.fraUpdate.Controls.Add(Me.txttigia)
        Me.fraUpdate.Controls.Add(Me.Label4)
        Me.fraUpdate.Controls.Add(Me.txtgiatienUSD)
        Me.fraUpdate.Controls.Add(Me.Label7)
        Me.fraUpdate.Controls.Add(Me.txtgiatienVND)
        Me.fraUpdate.Controls.Add(Me.Label3)
        Me.fraUpdate.Controls.Add(Me.cbonhacungcap)
        Me.fraUpdate.Controls.Add(Me.cmdCancel)
        Me.fraUpdate.Controls.Add(Me.cmdOk)
        Me.fraUpdate.Controls.Add(Me.Label2)
        Me.fraUpdate.Controls.Add(Me.txtghichu)
        Me.fraUpdate.Controls.Add(Me.Label1)
        Me.fraUpdate.Location = New System.Drawing.Point(12, 220)
        Me.fraUpdate.Name = "fraUpdate"
        Me.fraUpdate.Size = New System.Drawing.Size(701, 225)
        Me.fraUpdate.TabIndex = 9
        Me.fraUpdate.TabStop = False
        '
        'txtthoigiandichvu
        '
        Me.txtthoigiandichvu.Location = New System.Drawing.Point(109, 170)
        Me.txtthoigiandichvu.Name = "txtthoigiandichvu"
        Me.txtthoigiandichvu.Size = New System.Drawing.Size(134, 20)
        Me.txtthoigiandichvu.TabIndex = 17
        '
        'cbotenphi
        '
        Me.cbotenphi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbotenphi.FormattingEnabled = True
        Me.cbotenphi.Location = New System.Drawing.Point(103, 50)
        Me.cbotenphi.Name = "cbotenphi"
        Me.cbotenphi.Size = New System.Drawing.Size(592, 21)
        Me.cbotenphi.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(11, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Tên Phí :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(11, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Thời gian dịch vu :"
        '
        'txttigia
        '
        Me.txttigia.Location = New System.Drawing.Point(109, 144)
        Me.txttigia.Name = "txttigia"
        Me.txttigia.Size = New System.Drawing.Size(134, 20)
        Me.txttigia.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(11, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Tỉ giá :"
        '
        'txtgiatienUSD
        '
        Me.txtgiatienUSD.Location = New System.Drawing.Point(109, 91)
        Me.txtgiatienUSD.Name = "txtgiatienUSD"
        Me.txtgiatienUSD.Size = New System.Drawing.Size(134, 20)
        Me.txtgiatienUSD.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(11, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Giá tiền (USD) :"
        '
        'txtgiatienVND
        '
        Me.txtgiatienVND.Location = New System.Drawing.Point(109, 117)
        Me.txtgiatienVND.Name = "txtgiatienVND"
        Me.txtgiatienVND.Size = New System.Drawing.Size(134, 20)
        Me.txtgiatienVND.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(11, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Giá tiền (VND) :"
        '
        'cbonhacungcap
        '
        Me.cbonhacungcap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbonhacungcap.FormattingEnabled = True
        Me.cbonhacungcap.Location = New System.Drawing.Point(103, 23)
        Me.cbonhacungcap.Name = "cbonhacungcap"
        Me.cbonhacungcap.Size = New System.Drawing.Size(592, 21)
        Me.cbonhacungcap.TabIndex = 8
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(182, 196)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(101, 196)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 7
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(11, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Nhà cung cấp :"
        '
        'txtghichu
        '
        Me.txtghichu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtghichu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtghichu.Location = New System.Drawing.Point(304, 91)
        Me.txtghichu.Multiline = True
        Me.txtghichu.Name = "txtghichu"
        Me.txtghichu.Size = New System.Drawing.Size(391, 99)
        Me.txtghichu.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(251, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ghi chú :"
        '
        'dgdterminal
        '
        Me.dgdterminal.AllowUserToAddRows = False
        Me.dgdterminal.AllowUserToDeleteRows = False
        Me.dgdterminal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdterminal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdterminal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nhaCungcap_chargesID, Me.nhaCungCapID, Me.chargesID, Me.company, Me.tenphi, Me.currencyUSD, Me.currencyVND, Me.exchange, Me.timeForService, Me.ghichu})
        Me.dgdterminal.Location = New System.Drawing.Point(12, 27)
        Me.dgdterminal.Name = "dgdterminal"
        Me.dgdterminal.Size = New System.Drawing.Size(701, 187)
        Me.dgdterminal.TabIndex = 8
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSearch, Me.smnuAdd, Me.smnuEdit, Me.smnuDelete, Me.ExportExcelToolStripMenuItem, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(728, 24)
        Me.MenuStrip.TabIndex = 10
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
        'nhaCungcap_chargesID
        '
        Me.nhaCungcap_chargesID.DataPropertyName = "nhacungcap_chargesID"
        Me.nhaCungcap_chargesID.HeaderText = "details_contract_chargesID"
        Me.nhaCungcap_chargesID.Name = "nhaCungcap_chargesID"
        Me.nhaCungcap_chargesID.Visible = False
        '
        'nhaCungCapID
        '
        Me.nhaCungCapID.DataPropertyName = "nhaCungCapID"
        Me.nhaCungCapID.HeaderText = "nhacungcapID"
        Me.nhaCungCapID.Name = "nhaCungCapID"
        Me.nhaCungCapID.Visible = False
        '
        'chargesID
        '
        Me.chargesID.DataPropertyName = "chargesID"
        Me.chargesID.HeaderText = "chargesID"
        Me.chargesID.Name = "chargesID"
        Me.chargesID.Visible = False
        '
        'company
        '
        Me.company.DataPropertyName = "company"
        Me.company.HeaderText = "Nhà cung cấp"
        Me.company.Name = "company"
        '
        'tenphi
        '
        Me.tenphi.DataPropertyName = "tenphi"
        Me.tenphi.HeaderText = "Tên phí"
        Me.tenphi.Name = "tenphi"
        '
        'currencyUSD
        '
        Me.currencyUSD.DataPropertyName = "currencyUSD"
        Me.currencyUSD.HeaderText = "Giá tiền (USD)"
        Me.currencyUSD.Name = "currencyUSD"
        '
        'currencyVND
        '
        Me.currencyVND.DataPropertyName = "currencyVND"
        Me.currencyVND.HeaderText = "Giá tiền (VND)"
        Me.currencyVND.Name = "currencyVND"
        '
        'exchange
        '
        Me.exchange.DataPropertyName = "exchange"
        Me.exchange.HeaderText = "Tỉ giá"
        Me.exchange.Name = "exchange"
        '
        'timeForService
        '
        Me.timeForService.DataPropertyName = "timeForService"
        Me.timeForService.HeaderText = "Thời gian dịch vụ"
        Me.timeForService.Name = "timeForService"
        '
        'ghichu
        '
        Me.ghichu.DataPropertyName = "ghichu"
        Me.ghichu.HeaderText = "Ghi chú"
        Me.ghichu.Name = "ghichu"
        '
        'frmApplyItemstoSupplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 452)
        Me.Controls.Add(Me.fraUpdate)
        Me.Controls.Add(Me.dgdterminal)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmApplyItemstoSupplier"
        Me.Text = "Ghi giá nhà cung cấp"
        Me.fraUpdate.ResumeLayout(False)
        Me.fraUpdate.PerformLayout()
        CType(Me.dgdterminal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents txtthoigiandichvu As System.Windows.Forms.TextBox
    Friend WithEvents cbotenphi As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txttigia As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtgiatienUSD As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtgiatienVND As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbonhacungcap As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtghichu As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgdterminal As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nhaCC_chargesID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenncc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nhaCungcap_chargesID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nhaCungCapID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chargesID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenphi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents currencyUSD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents currencyVND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents exchange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents timeForService As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ghichu As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

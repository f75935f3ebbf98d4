<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchVisa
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
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.smnuExportExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.lblFind = New System.Windows.Forms.Label
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.cmdFind = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colhovaten = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsohochieu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colquoctichhiennay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsocv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colngaycv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colvisa_so = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colvisa_denngay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coltinhtrang = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colngaybooking = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuExportExcel, Me.smnuExit})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip.Text = "MenuStrip"
        Me.MenuStrip.Name = "MenuStrip"
        '
        'smnuExportExcel
        '
        Me.smnuExportExcel.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExportExcel.Text = "Export &Excel"
        Me.smnuExportExcel.Name = "smnuExportExcel"
        '
        'smnuExit
        '
        Me.smnuExit.ForeColor = System.Drawing.Color.Maroon
        Me.smnuExit.Text = "E&xit"
        Me.smnuExit.Name = "smnuExit"
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(12, 33)
        Me.lblFind.Text = "Tên / hộ chiếu / số CV:"
        Me.lblFind.Name = "lblFind"
        Me.lblFind.TabIndex = 0
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(180, 30)
        Me.txtFind.Size = New System.Drawing.Size(610, 20)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.TabIndex = 1
        '
        'cmdFind
        '
        Me.cmdFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFind.Location = New System.Drawing.Point(807, 28)
        Me.cmdFind.Size = New System.Drawing.Size(75, 23)
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.TabIndex = 2
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colhovaten, Me.colsohochieu, Me.colquoctichhiennay, Me.colsocv, Me.colngaycv, Me.colvisa_so, Me.colvisa_denngay, Me.coltinhtrang, Me.colcompany, Me.colref, Me.colngaybooking})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 58)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(876, 450)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 3
        '
        'colhovaten
        '
        Me.colhovaten.DataPropertyName = "hovaten"
        Me.colhovaten.HeaderText = "Họ và tên"
        Me.colhovaten.Name = "hovaten"
        '
        'colsohochieu
        '
        Me.colsohochieu.DataPropertyName = "sohochieu"
        Me.colsohochieu.HeaderText = "Số hộ chiếu"
        Me.colsohochieu.Name = "sohochieu"
        '
        'colquoctichhiennay
        '
        Me.colquoctichhiennay.DataPropertyName = "quoctichhiennay"
        Me.colquoctichhiennay.HeaderText = "Quốc tịch"
        Me.colquoctichhiennay.Name = "quoctichhiennay"
        '
        'colsocv
        '
        Me.colsocv.DataPropertyName = "socv"
        Me.colsocv.HeaderText = "Số CV"
        Me.colsocv.Name = "socv"
        '
        'colngaycv
        '
        Me.colngaycv.DataPropertyName = "ngaycv"
        Me.colngaycv.HeaderText = "Ngày CV"
        Me.colngaycv.Name = "ngaycv"
        '
        'colvisa_so
        '
        Me.colvisa_so.DataPropertyName = "visa_so"
        Me.colvisa_so.HeaderText = "Số thị thực"
        Me.colvisa_so.Name = "visa_so"
        '
        'colvisa_denngay
        '
        Me.colvisa_denngay.DataPropertyName = "visa_denngay"
        Me.colvisa_denngay.HeaderText = "Đến ngày"
        Me.colvisa_denngay.Name = "visa_denngay"
        '
        'coltinhtrang
        '
        Me.coltinhtrang.DataPropertyName = "tinhtrang"
        Me.coltinhtrang.HeaderText = "Tình trạng"
        Me.coltinhtrang.Name = "tinhtrang"
        '
        'colcompany
        '
        Me.colcompany.DataPropertyName = "company"
        Me.colcompany.HeaderText = "Client"
        Me.colcompany.Name = "company"
        '
        'colref
        '
        Me.colref.DataPropertyName = "ref"
        Me.colref.HeaderText = "Ref"
        Me.colref.Name = "ref"
        '
        'colngaybooking
        '
        Me.colngaybooking.DataPropertyName = "ngaybooking"
        Me.colngaybooking.HeaderText = "Ngày booking"
        Me.colngaybooking.Name = "ngaybooking"
        '
        'frmSearchVisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.lblFind)
        Me.Controls.Add(Me.MenuStrip)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmSearchVisa"
        Me.Text = "Search Visa"
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents smnuExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colhovaten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsohochieu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colquoctichhiennay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsocv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colngaycv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colvisa_so As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colvisa_denngay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltinhtrang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colngaybooking As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

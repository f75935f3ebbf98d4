<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonitorUser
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
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colUsr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHostName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLoginTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLogoutTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(12, 12)
        Me.chkAll.Text = "Show closed sessions too"
        Me.chkAll.UseVisualStyleBackColor = True
        Me.chkAll.Name = "chkAll"
        Me.chkAll.TabIndex = 0
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(667, 8)
        Me.cmdRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.TabIndex = 1
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colUsr, Me.colUserName, Me.colHostName, Me.colLoginTime, Me.colLogoutTime})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 38)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(736, 410)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 2
        '
        'colUsr
        '
        Me.colUsr.DataPropertyName = "Usr"
        Me.colUsr.HeaderText = "User"
        Me.colUsr.Name = "Usr"
        '
        'colUserName
        '
        Me.colUserName.DataPropertyName = "UserName"
        Me.colUserName.HeaderText = "Name"
        Me.colUserName.Name = "UserName"
        '
        'colHostName
        '
        Me.colHostName.DataPropertyName = "HostName"
        Me.colHostName.HeaderText = "Host"
        Me.colHostName.Name = "HostName"
        '
        'colLoginTime
        '
        Me.colLoginTime.DataPropertyName = "LoginTime"
        Me.colLoginTime.HeaderText = "Login time"
        Me.colLoginTime.Name = "LoginTime"
        '
        'colLogoutTime
        '
        Me.colLogoutTime.DataPropertyName = "LogoutTime"
        Me.colLogoutTime.HeaderText = "Logout time"
        Me.colLogoutTime.Name = "LogoutTime"
        '
        'frmMonitorUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 460)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.chkAll)
        Me.Name = "frmMonitorUser"
        Me.Text = "Monitor (User Online)"
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colUsr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHostName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLoginTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLogoutTime As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

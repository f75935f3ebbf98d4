<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputDataEmptyContainerIB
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
        Me.lblFile = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.cmdImport = New System.Windows.Forms.Button
        Me.dgdList = New System.Windows.Forms.DataGridView
        Me.colContainer_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCTN_SIZE_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colResult = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(12, 15)
        Me.lblFile.Text = "Excel file:"
        Me.lblFile.Name = "lblFile"
        Me.lblFile.TabIndex = 0
        '
        'txtFile
        '
        Me.txtFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFile.Location = New System.Drawing.Point(80, 12)
        Me.txtFile.Size = New System.Drawing.Size(500, 20)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.TabIndex = 1
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBrowse.Location = New System.Drawing.Point(586, 10)
        Me.cmdBrowse.Size = New System.Drawing.Size(30, 23)
        Me.cmdBrowse.Text = "..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.TabIndex = 2
        '
        'cmdImport
        '
        Me.cmdImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdImport.Location = New System.Drawing.Point(622, 10)
        Me.cmdImport.Size = New System.Drawing.Size(75, 23)
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = True
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.TabIndex = 3
        '
        'dgdList
        '
        Me.dgdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colContainer_No, Me.colCTN_SIZE_TYPE, Me.colResult})
        Me.dgdList.AllowUserToAddRows = False
        Me.dgdList.AllowUserToDeleteRows = False
        Me.dgdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgdList.Location = New System.Drawing.Point(12, 40)
        Me.dgdList.ReadOnly = True
        Me.dgdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdList.Size = New System.Drawing.Size(736, 428)
        Me.dgdList.Name = "dgdList"
        Me.dgdList.TabIndex = 4
        '
        'colContainer_No
        '
        Me.colContainer_No.DataPropertyName = "Container_No"
        Me.colContainer_No.HeaderText = "Container No"
        Me.colContainer_No.Name = "Container_No"
        '
        'colCTN_SIZE_TYPE
        '
        Me.colCTN_SIZE_TYPE.DataPropertyName = "CTN_SIZE_TYPE"
        Me.colCTN_SIZE_TYPE.HeaderText = "Size/Type"
        Me.colCTN_SIZE_TYPE.Name = "CTN_SIZE_TYPE"
        '
        'colResult
        '
        Me.colResult.DataPropertyName = "Result"
        Me.colResult.HeaderText = "Result"
        Me.colResult.Name = "Result"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx"
        '
        'frmInputDataEmptyContainerIB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.dgdList)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.lblFile)
        Me.Name = "frmInputDataEmptyContainerIB"
        Me.Text = "Import Empty Containers (Inbound)"
        CType(Me.dgdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents dgdList As System.Windows.Forms.DataGridView
    Friend WithEvents colContainer_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCTN_SIZE_TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colResult As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

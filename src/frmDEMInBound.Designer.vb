<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDEMInBound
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBill = New System.Windows.Forms.Label
        Me.dgdDet = New System.Windows.Forms.DataGridView
        Me.FromDatedet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToDatedet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Container_typedet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumberOfContainerdet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumberOfdaydet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pricedet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kind = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        CType(Me.dgdDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBill
        '
        Me.lblBill.Location = New System.Drawing.Point(8, 8)
        Me.lblBill.Name = "lblBill"
        Me.lblBill.Size = New System.Drawing.Size(600, 20)
        Me.lblBill.Text = "Bill :"
        '
        'dgdDet
        '
        Me.dgdDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FromDatedet, Me.ToDatedet, Me.Container_typedet, Me.NumberOfContainerdet, Me.NumberOfdaydet, Me.Pricedet, Me.Kind, Me.Remarks})
        Me.dgdDet.Location = New System.Drawing.Point(8, 32)
        Me.dgdDet.Name = "dgdDet"
        Me.dgdDet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgdDet.Size = New System.Drawing.Size(760, 240)
        Me.dgdDet.TabIndex = 0
        '
        'FromDatedet
        '
        Me.FromDatedet.HeaderText = "From"
        Me.FromDatedet.Name = "FromDatedet"
        '
        'ToDatedet
        '
        Me.ToDatedet.HeaderText = "To"
        Me.ToDatedet.Name = "ToDatedet"
        '
        'Container_typedet
        '
        Me.Container_typedet.HeaderText = "Type"
        Me.Container_typedet.Name = "Container_typedet"
        '
        'NumberOfContainerdet
        '
        Me.NumberOfContainerdet.HeaderText = "Containers"
        Me.NumberOfContainerdet.Name = "NumberOfContainerdet"
        '
        'NumberOfdaydet
        '
        Me.NumberOfdaydet.HeaderText = "Days"
        Me.NumberOfdaydet.Name = "NumberOfdaydet"
        '
        'Pricedet
        '
        Me.Pricedet.HeaderText = "Amount (USD)"
        Me.Pricedet.Name = "Pricedet"
        '
        'Kind
        '
        Me.Kind.HeaderText = "DEM/DET"
        Me.Kind.Name = "Kind"
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(612, 280)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(693, 280)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmDEMInBound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(776, 312)
        Me.Controls.Add(Me.lblBill)
        Me.Controls.Add(Me.dgdDet)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDEMInBound"
        Me.Text = "DEM & DET"
        CType(Me.dgdDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBill As System.Windows.Forms.Label
    Friend WithEvents dgdDet As System.Windows.Forms.DataGridView
    Friend WithEvents FromDatedet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToDatedet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Container_typedet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberOfContainerdet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberOfdaydet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pricedet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class

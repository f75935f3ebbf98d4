<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrintALLSaleSurcharge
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblVessel = New System.Windows.Forms.Label
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.dgdBooking = New System.Windows.Forms.DataGridView
        CType(Me.dgdBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblVessel)
        Me.GroupBox1.Controls.Add(Me.cmdPrint)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(684, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblVessel
        '
        Me.lblVessel.AutoSize = True
        Me.lblVessel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVessel.ForeColor = System.Drawing.Color.Red
        Me.lblVessel.Location = New System.Drawing.Point(12, 19)
        Me.lblVessel.Name = "lblVessel"
        Me.lblVessel.Size = New System.Drawing.Size(50, 16)
        Me.lblVessel.TabIndex = 0
        Me.lblVessel.Text = "Vessel"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(560, 15)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(100, 23)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "Print (Vessel)"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'dgdBooking
        '
        Me.dgdBooking.AllowUserToAddRows = False
        Me.dgdBooking.AllowUserToDeleteRows = False
        Me.dgdBooking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgdBooking.Location = New System.Drawing.Point(0, 48)
        Me.dgdBooking.Name = "dgdBooking"
        Me.dgdBooking.ReadOnly = True
        Me.dgdBooking.Size = New System.Drawing.Size(684, 314)
        Me.dgdBooking.TabIndex = 2
        '
        'FrmPrintALLSaleSurcharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 362)
        Me.Controls.Add(Me.dgdBooking)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FrmPrintALLSaleSurcharge"
        Me.Text = "Print Sale Surcharge (Vessel)"
        CType(Me.dgdBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVessel As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents dgdBooking As System.Windows.Forms.DataGridView
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCancelBookingContainer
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
        Me.lblBooking = New System.Windows.Forms.Label
        Me.dgdContainer = New System.Windows.Forms.DataGridView
        Me.ContType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Booked = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CancelQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgdContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBooking
        '
        Me.lblBooking.Location = New System.Drawing.Point(8, 8)
        Me.lblBooking.Name = "lblBooking"
        Me.lblBooking.Size = New System.Drawing.Size(344, 20)
        Me.lblBooking.Text = "Booking No"
        '
        'dgdContainer
        '
        Me.dgdContainer.AllowUserToAddRows = False
        Me.dgdContainer.AllowUserToDeleteRows = False
        Me.dgdContainer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ContType, Me.Booked, Me.CancelQty})
        Me.dgdContainer.Location = New System.Drawing.Point(8, 32)
        Me.dgdContainer.Name = "dgdContainer"
        Me.dgdContainer.RowHeadersVisible = False
        Me.dgdContainer.Size = New System.Drawing.Size(344, 200)
        Me.dgdContainer.TabIndex = 0
        '
        'ContType
        '
        Me.ContType.HeaderText = "Type"
        Me.ContType.Name = "ContType"
        Me.ContType.ReadOnly = True
        '
        'Booked
        '
        Me.Booked.HeaderText = "Booked"
        Me.Booked.Name = "Booked"
        Me.Booked.ReadOnly = True
        '
        'CancelQty
        '
        Me.CancelQty.HeaderText = "Cancel"
        Me.CancelQty.Name = "CancelQty"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(196, 240)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(277, 240)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmCancelBookingContainer
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(360, 272)
        Me.Controls.Add(Me.lblBooking)
        Me.Controls.Add(Me.dgdContainer)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmCancelBookingContainer"
        Me.Text = "Cancel Container"
        CType(Me.dgdContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBooking As System.Windows.Forms.Label
    Friend WithEvents dgdContainer As System.Windows.Forms.DataGridView
    Friend WithEvents ContType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Booked As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CancelQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class

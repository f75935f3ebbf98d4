<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintVAT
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

    'The report the Load handler fills and hands to the viewer.
    Friend rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkDraft = New System.Windows.Forms.CheckBox
        Me.chkShowMST = New System.Windows.Forms.CheckBox
        Me.chktigia = New System.Windows.Forms.CheckBox
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'chkDraft
        '
        Me.chkDraft.AutoSize = True
        Me.chkDraft.Location = New System.Drawing.Point(200, 7)
        Me.chkDraft.Name = "chkDraft"
        Me.chkDraft.Size = New System.Drawing.Size(49, 17)
        Me.chkDraft.Text = "Draft"
        '
        'chkShowMST
        '
        Me.chkShowMST.AutoSize = True
        Me.chkShowMST.Location = New System.Drawing.Point(255, 7)
        Me.chkShowMST.Name = "chkShowMST"
        Me.chkShowMST.Size = New System.Drawing.Size(72, 17)
        Me.chkShowMST.Text = "Show MST"
        '
        'chktigia
        '
        Me.chktigia.AutoSize = True
        Me.chktigia.Location = New System.Drawing.Point(335, 7)
        Me.chktigia.Name = "chktigia"
        Me.chktigia.Size = New System.Drawing.Size(58, 17)
        Me.chktigia.Text = "Tỉ giá"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(866, 472)
        '
        'frmPrintVAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 472)
        Me.Controls.Add(Me.chkDraft)
        Me.Controls.Add(Me.chkShowMST)
        Me.Controls.Add(Me.chktigia)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "frmPrintVAT"
        Me.Text = "Print VAT Invoice"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents chkDraft As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowMST As System.Windows.Forms.CheckBox
    Friend WithEvents chktigia As System.Windows.Forms.CheckBox
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class

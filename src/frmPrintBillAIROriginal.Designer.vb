<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintBillAIROriginal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintBillAIROriginal))
        Me.chkDraft = New System.Windows.Forms.CheckBox
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.chkShowSoKgs = New System.Windows.Forms.CheckBox
        Me.chkShowKGS = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'chkDraft
        '
        Me.chkDraft.AutoSize = True
        Me.chkDraft.Location = New System.Drawing.Point(357, 5)
        Me.chkDraft.Name = "chkDraft"
        Me.chkDraft.Size = New System.Drawing.Size(49, 17)
        Me.chkDraft.TabIndex = 29
        Me.chkDraft.Text = "Draft"
        Me.chkDraft.UseVisualStyleBackColor = True
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(412, 1)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdRefresh.TabIndex = 28
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(931, 533)
        Me.CrystalReportViewer1.TabIndex = 26
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'chkShowSoKgs
        '
        Me.chkShowSoKgs.AutoSize = True
        Me.chkShowSoKgs.Location = New System.Drawing.Point(669, 5)
        Me.chkShowSoKgs.Name = "chkShowSoKgs"
        Me.chkShowSoKgs.Size = New System.Drawing.Size(88, 17)
        Me.chkShowSoKgs.TabIndex = 30
        Me.chkShowSoKgs.Text = "Show số Kgs"
        Me.chkShowSoKgs.UseVisualStyleBackColor = True
        '
        'chkShowKGS
        '
        Me.chkShowKGS.AutoSize = True
        Me.chkShowKGS.Location = New System.Drawing.Point(763, 5)
        Me.chkShowKGS.Name = "chkShowKGS"
        Me.chkShowKGS.Size = New System.Drawing.Size(78, 17)
        Me.chkShowKGS.TabIndex = 31
        Me.chkShowKGS.Text = "Show KGS"
        Me.chkShowKGS.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"ORIGINAL FOR SHIPPER", "ORIGINAL FOR CONSIGNEE", "COPY TO AGENT", "COPY TO CARRIER", "EXTRA COPY"})
        Me.ComboBox1.Location = New System.Drawing.Point(493, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox1.TabIndex = 32
        '
        'frmPrintBillAIROriginal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 533)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.chkShowKGS)
        Me.Controls.Add(Me.chkShowSoKgs)
        Me.Controls.Add(Me.chkDraft)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrintBillAIROriginal"
        Me.Text = "Print Bill AIR Original"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkDraft As System.Windows.Forms.CheckBox
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents chkShowSoKgs As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowKGS As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

End Class

Partial Class frmContainerOutBoundNotify
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents txtBookingOnlineEmail As System.Windows.Forms.TextBox

    Friend WithEvents cboservice As System.Windows.Forms.ComboBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtSpecialRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents smnuRefesh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtVIA2 As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpCopyBooking As System.Windows.Forms.GroupBox
    Friend WithEvents txtBookingNoNew As System.Windows.Forms.TextBox
    Friend WithEvents txtBookingNoOld As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents cmdOkCopyBooking As System.Windows.Forms.Button
    Friend WithEvents cmdcancelcopybooking As System.Windows.Forms.Button
    Friend WithEvents chkDalayLenh As System.Windows.Forms.CheckBox
    Friend WithEvents cmdGetBookingNo As System.Windows.Forms.Button
    Friend WithEvents cmdGetBLNoCopy As System.Windows.Forms.Button
    Friend WithEvents txtvia4 As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents txtVia3 As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents RealMTContToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRealContainerVessel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpRestoreBooking As System.Windows.Forms.GroupBox
    Friend WithEvents txtBookingRestoreNewo As System.Windows.Forms.TextBox
    Friend WithEvents txtBookingRestoreOldNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents cmdOkRestore As System.Windows.Forms.Button
    Friend WithEvents cmdCancelRestore As System.Windows.Forms.Button
    Friend WithEvents ctxGetBookingNo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetBLNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookingDailyListOfContainersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookingMarketDailyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookingSummaryWeekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnureportgraphbooking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnubookingwaiting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelContainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookingSummaryWeekChina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCheckOrder As System.Windows.Forms.CheckBox
    Friend WithEvents mnuReportbookingUS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookingSummaryMonthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuBookingEDIFormat As System.Windows.Forms.ToolStripMenuItem
End Class

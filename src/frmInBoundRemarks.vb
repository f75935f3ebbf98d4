' A form that the code opens or reads and the sources don't hold. Only code that no menu reaches names it
' (README: Parts left out), so it holds only the members its callers use.
Public Class frmInBoundRemarks
    Inherits System.Windows.Forms.Form
    Public CountBill As Integer
    Friend WithEvents ComboBox1 As New System.Windows.Forms.ComboBox
    Friend WithEvents chkPrint As New System.Windows.Forms.CheckBox
    Friend WithEvents dtpPrintdate As New System.Windows.Forms.DateTimePicker
End Class

' A form that the code opens or reads and the sources don't hold. Only code that no menu reaches names it
' (README: Parts left out), so it holds only the members its callers use.
Public Class frmListBaseMaster
    Inherits System.Windows.Forms.Form
    ''' <summary>The booking of the master bill that Bill of Lading > Debit/Credit Agent prints; that item sets it.</summary>
    Public BookingId As String
    Friend WithEvents chkHBL As New System.Windows.Forms.CheckBox
    Friend WithEvents chkPrepaid As New System.Windows.Forms.CheckBox With {.Text = "PREPAID"}
    Friend WithEvents chkCollect As New System.Windows.Forms.CheckBox With {.Text = "COLLECT"}
    Friend WithEvents txtTaxCode As New System.Windows.Forms.TextBox
End Class

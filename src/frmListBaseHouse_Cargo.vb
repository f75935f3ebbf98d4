' A form that the code opens or reads and the sources don't hold. Only code that no menu reaches names it
' (README: Parts left out), so it holds only the members its callers use.
Public Class frmListBaseHouse_Cargo
    Inherits System.Windows.Forms.Form
    Friend WithEvents chkPrepaid As New System.Windows.Forms.CheckBox With {.Text = "PREPAID"}
    Friend WithEvents chkCollect As New System.Windows.Forms.CheckBox With {.Text = "COLLECT"}
    Friend WithEvents txtMessrs As New System.Windows.Forms.TextBox
End Class

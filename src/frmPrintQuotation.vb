' A form that the code opens or reads and the sources don't hold. Only code that no menu reaches names it
' (README: Parts left out), so it holds only the members its callers use.
Public Class frmPrintQuotation
    Inherits System.Windows.Forms.Form
End Class

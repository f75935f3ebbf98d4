' A form that the code opens or reads and the sources don't hold: the licence registration, opened by frmMain Tools › Option › Reg. License.
' A menu reaches it, so another issue writes it in its plainest working form.
Public Class frmRegLicense
    Inherits System.Windows.Forms.Form
End Class

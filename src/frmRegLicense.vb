' A form that the code opens and the sources don't hold: the licence registration, opened by frmMain Tools › Option › Reg. License.
' The code holds no licence check and no licence data, so it stays an empty form (README: Parts left out).
Public Class frmRegLicense
    Inherits System.Windows.Forms.Form
End Class

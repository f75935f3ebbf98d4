Partial Public Class frmInbound
    Inherits System.Windows.Forms.Form

End Class

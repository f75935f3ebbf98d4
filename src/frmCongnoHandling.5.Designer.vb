Partial Class frmCongnoHandling
    Inherits System.Windows.Forms.Form

End Class

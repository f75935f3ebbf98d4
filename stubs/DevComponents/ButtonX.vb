' Stand-in for DevComponents.DotNetBar.ButtonX (DotNetBar's styled button): a plain Button.
Namespace DevComponents.DotNetBar
    Public Class ButtonX
        Inherits Button
    End Class
End Namespace
